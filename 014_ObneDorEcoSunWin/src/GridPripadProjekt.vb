' Shows the project-type cases (tPripad with Typ = Projekt) in a main grid panel and builds each
' detail tab's panel only when that tab is initialized. The constructors store form parameters and
' may attach a category-tree helper. Load then builds the server-mode collection, configures the
' grid panel and hands it the collection. PageInit binds each new child panel to the main grid by
' a property name, and InitVisibility decides which tabs appear from edition flags, module
' settings and user rights. Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridPripadProjekt

    ''' <summary>
    ''' Base constructor shared by the other two, which chain into it. It sets the caption and the
    ''' optional category tree before any parameters are stored.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ' This is the default title when AldeRix is set. Load replaces it with the carrier type
        ' name when a specific PomParam is passed.
        If AplikaciaData.SpolocneAppData.AldeRix Then Me.Text = EcoSun.Data.Konstanty.STR_Nosice

        NastartujKategorie()

    End Sub

    ''' <summary>
    ''' Used when the form is opened with grid parameters. The form mode is copied out of them right
    ''' after they are stored.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' Used when the form is opened with a FormParam. oFormParam is read again in Load, so it must
    ''' be stored here before Load runs.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        Me.New(lAplikaciaWin)


        oFormParam = lFormParam
        If AplikaciaData.SpolocneAppData.AldeRix Then
            ' Only in AldeRix mode does PomParam select the grid's DC_Postfix and the form's
            ' layout type. Load reads oFormParam again to pick the carrier type.
            UPanelGridProjekt.DC_Postfix = oFormParam.PomParam
            TypLayout = oFormParam.PomParam
        End If

        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' Creates the category-tree helper only when the global setting is on. Otherwise
    ''' ObjektKategorieHelper is left as it was, and Load's Nothing check skips PoLoade.
    ''' </summary>
    Private Sub NastartujKategorie()


        If CType(AplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.PouzivatKategorieStromPripadProjekt = False Then
            Return
        End If

        UPanelGridProjekt.ObjektKategorieHelper = New ObjektKategorie(UPanelGridProjekt, Me, LayoutControlItem7, BLayoutControl1, "0")

        ' The cast reaches NajdiKategoriaStrom on the concrete ObjektKategorie object just
        ' assigned to the helper property.
        CType(UPanelGridProjekt.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()

    End Sub
    ''' <summary>
    ''' While RefreshPoActivate is False, an activation only sets the flag, so that activation skips
    ''' the reload. Each later activation, such as returning from another window, reloads the grid.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub


    ''' <summary>
    ''' Created in Load and read again by the note tab in PageInit. That tab therefore expects Load
    ''' to have run before it is initialized.
    ''' </summary>
    Dim MainCollection As XPServerCollectionSourceSun
    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' In the designer there is no running application data, so the data setup below is
        ' skipped.
        If Systemove.IsDesignMode Then
            Return
        End If

        Dim vTypNosica As TypNosica

        ' This unit of work backs the main collection. In AldeRix mode it also carries the chosen
        ' carrier type.
        Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)

        'Sada pre prima
        If AplikaciaData.SpolocneAppData.AldeRix Then
            ' Because of Option Compare Text, "all" or "ALL" also count as All here, just as "All"
            ' does.
            If oFormParam IsNot Nothing AndAlso oFormParam.PomParam <> "All" Then
                ' The carrier type looked up from PomParam is used three times below: as the
                ' caption, on the grid panel, and on the unit of work.
                vTypNosica = AldeRixData.DajTypNosica(Uow, oFormParam.PomParam)
                Me.Text = vTypNosica.Nazov
                UPanelGridProjekt.oTypNosica = vTypNosica
                Uow.PomocnyObjekt = vTypNosica ' nastavenie PO, pre uloz vyberove okno
            Else
                ' With no FormParam, or with All, no single carrier type is chosen, so the grid is
                ' switched to view-only. Outside AldeRix neither branch runs.
                UPanelGridProjekt.ZapniLenPrezeranie()
            End If
        End If
        ' The ? placeholder is bound to eTypPripadu.Projekt, so the collection holds only project
        ' cases.
        Me.MainCollection = New XPServerCollectionSourceSun(Uow, GetType(tPripad), CriteriaOperator.Parse("Typ=?", eTypPripadu.Projekt), False)

        UPanelGridProjekt.Typ = eTypPripadu.Projekt
        UPanelGridProjekt.JeGlobalny = False

        ' Typ is set just above and must come first, because the numeric layout key is taken from
        ' it. For example, Bezny gives the key of its enum value. Pravnik and Welnedor use an
        ' empty key instead.
        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
            UPanelGridProjekt.TypLayout = String.Empty
        Else
            UPanelGridProjekt.TypLayout = CInt(UPanelGridProjekt.Typ)
        End If

        ' The edit form type defaults to EditProjekt. The new-look setting switches it to
        ' EditPripadProjekt, and InitAsParent receives whichever type is chosen.
        Dim Type = GetType(EditProjekt)
        If CType(AplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            Type = GetType(EditPripadProjekt)
        End If

        ' Typ, JeGlobalny, TypLayout and, in AldeRix, oTypNosica are all assigned before the panel
        ' receives its collection and edit type.
        UPanelGridProjekt.InitAsParent(Me.MainCollection, Type, Me.AplikaciaWin, False, False)

        ' The helper is Nothing when the category-tree setting is off, so PoLoade runs only for
        ' forms that created it.
        If Not UPanelGridProjekt.ObjektKategorieHelper Is Nothing Then
            UPanelGridProjekt.ObjektKategorieHelper.PoLoade()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the tab control raises PageInit for a page. Most branches create a panel, add it
    ''' to the page with LayNew, and then call InitAsChildPanel. That call binds the panel to
    ''' UPanelGridProjekt through a property name of the focused case. Pages not matched by any
    ''' branch get no panel here.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is tabUlohy Then
            Dim PanelGridUlohy As New uPanelGridUloha()
            page.AddPanel(PanelGridUlohy, Me.LayNew)

            If AplikaciaData.SpolocneAppData.Welnedor Then
                ' Welnedor shows the case's assigned tasks (UlohaZadana) instead of the general
                ' Ulohy collection.
                PanelGridUlohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.UlohaZadana.PropertyName, Nothing, Me.AplikaciaWin, False, False)
            Else
                PanelGridUlohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
            End If

        ElseIf page Is tabStromPripadu Then
            Dim PanelStromPripadu As New uPanelTreePripad
            page.AddPanel(PanelStromPripadu, Me.LayNew)
            ' The tree starts from the row focused at this moment. If no row is focused, CType of
            ' Nothing yields Nothing. The panel is then stored on the grid panel as
            ' PanelTreePripad.
            PanelStromPripadu.InitPanel(CType(Me.UPanelGridProjekt.FocusedObject, tPripad), Me.AplikaciaWin, Me.UPanelGridProjekt)
            UPanelGridProjekt.PanelTreePripad = PanelStromPripadu
        ElseIf page Is tabDennik Then
            Dim PanelGridAktivity As uPanelGrid
            ' AldeRix uses its own activity grid type. Both types are held in a uPanelGrid
            ' variable, so the add and init calls below are shared.
            If AplikaciaData.SpolocneAppData.AldeRix Then
                PanelGridAktivity = New uPanelGridAktivityPrima
            Else
                PanelGridAktivity = New uPanelGrid
            End If

            page.AddPanel(PanelGridAktivity, Me.LayNew)
            PanelGridAktivity.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Aktivity.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabVykazPrac Then
            Dim PanelGridPrace As New uPanelGridPraca
            page.AddPanel(PanelGridPrace, Me.LayNew)
            PanelGridPrace.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prace.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabPodPripady Then
            ' Sub-cases are shown with another project grid panel, bound to the PodPripady
            ' collection of the focused case.
            Dim PanelPodProjektu As New uPanelGridProjekt
            page.AddPanel(PanelPodProjektu, Me.LayNew)
            PanelPodProjektu.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabPrilohy Then

            Dim PanelGridFiles As New uPanelGridFileEcoSun
            ' Zaldera builds get their own panel name and DC_Postfix. These are set before
            ' AddPanel so the panel is added with them already in place.
            If AplikaciaData.SpolocneAppData.Zaldera Then
                PanelGridFiles.Name = "PanelGridPrilohy_ZALDERA"
                PanelGridFiles.DC_Postfix = "ZALDERA"
            End If

            page.AddPanel(PanelGridFiles, Me.LayNew)

            PanelGridFiles.InitAsChildPanel(UPanelGridProjekt, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabSuvisiacaPosta Then

            Dim PanelGridSuvisiacaPosta As New uPanelGridPosta
            page.AddPanel(PanelGridSuvisiacaPosta, Me.LayNew)

            ' Unlike most tabs, this one passes an explicit edit form type, EditPosta, instead of
            ' Nothing.
            PanelGridSuvisiacaPosta.InitAsChildPanel(UPanelGridProjekt, "SuvisiacaPosta", GetType(EditPosta), Me.AplikaciaWin, False, False)

        ElseIf page Is tabSpravy Then

            Dim PanelGridSpravy As New uPanelGridSprava
            page.AddPanel(PanelGridSpravy, Me.LayNew)

            PanelGridSpravy.InitAsChildPanel(UPanelGridProjekt, "Spravy", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is tabSuvisiaceZariadenia Then

            Dim PanelGridSuvisiaceZariadenia As New uPanelGridSuvisiaceZariadenia
            page.AddPanel(PanelGridSuvisiaceZariadenia, Me.LayNew)

            PanelGridSuvisiaceZariadenia.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceZariadenia", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabZasahy Then
            Dim PanelGridZasahy As New uPanelGrid
            page.AddPanel(PanelGridZasahy, Me.LayNew)
            PanelGridZasahy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Zasahy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabUcastnici Then
            Dim PanelGridUcastnici As New uPanelGrid
            page.AddPanel(PanelGridUcastnici, Me.LayNew)
            PanelGridUcastnici.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is tabVyberoveKonanie Then
            ' This tab is a user control rather than a grid panel. It is added with AddUserControl
            ' and bound with InitAsGridChild.
            Dim PanelVK As New uPanelControlsVK
            page.AddUserControl(PanelVK, Nothing)
            PanelVK.InitAsGridChild(UPanelGridProjekt, Nothing, Me.AplikaciaWin)
        ElseIf page Is tabUcastniciSpisu Then
            ' Pravnik and Welnedor get a container of three grids bound to TypOrganizacie1, 2 and
            ' 3, with TypZobrazenia set to 1, 2 and 3 to match. Other editions get one plain grid
            ' of SuvisiaceOrganizacie.
            If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
                Dim PanelZoznamSubjektu As New ContainerSubjektovSpisu
                page.AddUserControl(PanelZoznamSubjektu, Nothing)
                ' The counterparty and other grids are hidden first, yet they are still bound to
                ' their collections below. Only the clients grid stays as the container left it.
                PanelZoznamSubjektu.UPanelGridProtistrana.Visible = False
                PanelZoznamSubjektu.UPanelGridOstatne.Visible = False

                PanelZoznamSubjektu.UPanelGridKlienti.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie1", GetType(EditSuvisiacaOrganizacia3), Me.AplikaciaWin, False, False)
                PanelZoznamSubjektu.UPanelGridKlienti.TypZobrazenia = 1
                PanelZoznamSubjektu.UPanelGridProtistrana.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie2", GetType(EditSuvisiacaOrganizacia3), Me.AplikaciaWin, False, False)
                PanelZoznamSubjektu.UPanelGridProtistrana.TypZobrazenia = 2
                PanelZoznamSubjektu.UPanelGridOstatne.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie3", GetType(EditSuvisiacaOrganizaciaOstatne), Me.AplikaciaWin, False, False)
                PanelZoznamSubjektu.UPanelGridOstatne.TypZobrazenia = 3

            Else
                Dim PanelGridUcastnici As New uPanelGrid
                page.AddPanel(PanelGridUcastnici, Me.LayNew)
                PanelGridUcastnici.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceOrganizacie", Nothing, Me.AplikaciaWin, False, False)
            End If
        ElseIf page Is tabPoznamka Then
            Dim PanelRtfPoznamka As New RTFpanel
            page.AddUserControl(PanelRtfPoznamka, Nothing)
            ' Besides the grid panel, the note panel is given MainCollection, which Load must
            ' already have created.
            PanelRtfPoznamka.InitAsGridChild(UPanelGridProjekt, MainCollection, "Poznamka", Me.AplikaciaWin)
        ElseIf page Is tabBilancia Then
            Dim PanelBilancia As New uPanelGrid()
            page.AddPanel(PanelBilancia, Me.LayNew)
            PanelBilancia.InitAsChildPanel(UPanelGridProjekt, "Bilancia", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is tabVE Then
            ' Each year-based tab from here to the end sets RokProperty, Name and DC_Postfix
            ' before AddPanel, as the Zaldera attachments panel does. The child property passed to
            ' InitAsChildPanel matches the name in RokProperty, for example RokVE with VE.
            Dim PanelGridVE As New uPanelGridRokVE()
            PanelGridVE.RokProperty = "RokVE"
            PanelGridVE.Name = "UPanelGridVE"
            PanelGridVE.DC_Postfix = "VEFA"
            page.AddPanel(PanelGridVE, Me.LayNew)
            PanelGridVE.InitAsChildPanel(UPanelGridProjekt, "VE", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is tabPE Then

            Dim PanelGridPE As New uPanelGridRokPE()
            PanelGridPE.RokProperty = "RokPE"
            PanelGridPE.Name = "UPanelGridPE"
            PanelGridPE.DC_Postfix = "PEFA"
            page.AddPanel(PanelGridPE, Me.LayNew)
            PanelGridPE.InitAsChildPanel(UPanelGridProjekt, "PE", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabVI Then

            ' The With initializer assigns the same three properties as the separate statements
            ' used for VE and PE.
            Dim PanelGridVI As New uPanelGridRokVI With {.RokProperty = "RokVI", .Name = "UPanelGridVI", .DC_Postfix = "VI"}
            page.AddPanel(PanelGridVI, Me.LayNew)
            PanelGridVI.InitAsChildPanel(UPanelGridProjekt, "VI", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabPI Then

            Dim PanelGridPI As New uPanelGridRokPI With {.RokProperty = "RokPI", .Name = "UPanelGridPI", .DC_Postfix = "PI"}
            page.AddPanel(PanelGridPI, Me.LayNew)
            PanelGridPI.InitAsChildPanel(UPanelGridProjekt, "PI", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is tabPolozky Then

            Dim PanelGridPol As New uPanelGridRokPol()
            PanelGridPol.RokProperty = "RokPol"
            PanelGridPol.Name = "UPanelGridRokPol"
            PanelGridPol.DC_Postfix = "RokPol"
            page.AddPanel(PanelGridPol, Me.LayNew)
            PanelGridPol.InitAsChildPanel(UPanelGridProjekt, "Pol", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabPolOPF Then

            Dim PanelGridPolOPF As New uPanelGridRokPolOPF()
            PanelGridPolOPF.RokProperty = "RokPolOPF"
            PanelGridPolOPF.Name = "UPanelGridRokPolOPF"
            PanelGridPolOPF.DC_Postfix = "RokPolOPF"
            page.AddPanel(PanelGridPolOPF, Me.LayNew)
            PanelGridPolOPF.InitAsChildPanel(UPanelGridProjekt, "PolOPF", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabOD Then
            Dim PanelGridOD As New uPanelGridRokODPF()
            PanelGridOD.Name = "UPanelGridOD"
            PanelGridOD.RokProperty = "RokODPFV"
            PanelGridOD.DC_Postfix = "ODPFV"
            page.AddPanel(PanelGridOD, Me.LayNew)
            PanelGridOD.InitAsChildPanel(UPanelGridProjekt, "ODPFV", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabOV Then
            Dim PanelGridOV As New uPanelGridRokOVFP()
            PanelGridOV.Name = "UPanelGridOV"
            PanelGridOV.RokProperty = "RokOVPFD"
            PanelGridOV.DC_Postfix = "OVPFD"
            page.AddPanel(PanelGridOV, Me.LayNew)
            PanelGridOV.InitAsChildPanel(UPanelGridProjekt, "OVPFD", Nothing, Me.AplikaciaWin, False, False)
        ElseIf page Is tabCP Then
            Dim PanelGridCP As New uPanelGridRokCP()
            PanelGridCP.Name = "UPanelGridCP"
            PanelGridCP.RokProperty = "RokCP"
            PanelGridCP.DC_Postfix = "CP"
            page.AddPanel(PanelGridCP, Me.LayNew)
            PanelGridCP.InitAsChildPanel(UPanelGridProjekt, "CP", Nothing, Me.AplikaciaWin, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Shown runs after Load, so in AldeRix mode DajTextPravnik receives the caption Load already
    ''' set from the carrier type.
    ''' </summary>
    Private Sub GridProjektNew_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim pom = AplikaciaData.SpolocneAppData

        If pom.Pravnik Or pom.Welnedor Then
            ' DajTextPravnik is given the current tab text and a second text. The same call is
            ' made for the form caption below.
            tabPodPripady.Text = CType(AplikaciaData, AplikaciaDataEcoSun).DajTextPravnik(tabPodPripady.Text, MLString.ml_string(2225, "Pod.Spisy"))

            Me.Text = CType(AplikaciaData, AplikaciaDataEcoSun).DajTextPravnik(Me.Text, EcoSun.Data.Konstanty.STR_Spisy)
        End If
        If AplikaciaData.SpolocneAppData.AldeRix Then
            tabDennik.Text = "Aktivity"
        End If
    End Sub


    ''' <summary>
    ''' Later assignments overwrite earlier ones, so the order of the blocks decides the result. For
    ''' example, posta's module value is replaced a few lines later, and AldeRix replaces most
    ''' values at the end.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility


        Dim pom = AplikaciaData.SpolocneAppData

        ' These four tabs follow module visibility keys read through DajViditelnost.
        tabVykazPrac.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        tabSuvisiaceZariadenia.Visibility = AplikaciaData.DajViditelnost("CrmModulyZariadenia")
        tabSuvisiacaPosta.Visibility = AplikaciaData.DajViditelnost("CrmModulyListovaPosta")
        tabUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")

        ' Each of these tabs is tied to a single edition flag. For example, the journal tab shows
        ' only for Welnedor until the AldeRix block forces it on.
        tabDennik.Visibility = pom.Welnedor
        tabZasahy.Visibility = pom.Kanal
        tabVyberoveKonanie.Visibility = pom.Cyreza

        ' Posta and the participants tab end up visible only for Pravnik or Welnedor, whatever
        ' module value was set for posta above.
        tabSuvisiacaPosta.Visibility = pom.Pravnik Or pom.Welnedor
        tabUcastniciSpisu.Visibility = pom.Pravnik Or pom.Welnedor


        ' Settings are read from the main MDI form. CType throws InvalidCastException if that form
        ' is not a frmMDIEcoSunMain.
        Dim oNastavenia = CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        Dim oAppModul = AplikaciaData.SpolocneAppData.Moduly


        ' These tabs need the Fenrevel module plus at least one matching setting. VI and PI depend on
        ' the stock setting alone.
        tabVE.Visibility = oAppModul.Fenrevel And (oNastavenia.FenrevelModulyFaktury Or oNastavenia.FenrevelModulySklad)
        tabVI.Visibility = oAppModul.Fenrevel And oNastavenia.FenrevelModulySklad
        tabPE.Visibility = oAppModul.Fenrevel And (oNastavenia.FenrevelModulyFaktury Or oNastavenia.FenrevelModulySklad)
        tabPI.Visibility = oAppModul.Fenrevel And (oNastavenia.FenrevelModulySklad)
        tabPolozky.Visibility = oAppModul.Fenrevel And (oNastavenia.FenrevelModulyFaktury Or oNastavenia.FenrevelModulySklad)
        ' Example: with Fenrevel on and only the stock setting on, VE, VI, PE, PI and Polozky
        ' show. OD, OV, PolOPF and CP stay hidden, because they need the order, PF or CPCD
        ' settings.
        tabOD.Visibility = oAppModul.Fenrevel And (oNastavenia.FenrevelModulyObj Or oNastavenia.FenrevelModulyPF)
        tabOV.Visibility = oAppModul.Fenrevel And (oNastavenia.FenrevelModulyObj Or oNastavenia.FenrevelModulyPF)
        tabPolOPF.Visibility = oAppModul.Fenrevel And (oNastavenia.FenrevelModulyObj Or oNastavenia.FenrevelModulyPF)
        tabCP.Visibility = oAppModul.Fenrevel And oNastavenia.FenrevelModulyCPCD

        ' Bilancia is only ever hidden here, never shown. With any right other than bezPr it keeps
        ' the visibility it already had.
        If AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu") = ePristup.bezPr Then
            tabBilancia.Visibility = False
        End If
        ' This block runs last so AldeRix overrides every module, setting and rights decision
        ' above. Tabs not listed here, such as VI, PI and PolOPF, keep the values computed
        ' earlier.
        If AplikaciaData.SpolocneAppData.AldeRix Then
            Me.tabDennik.Visibility = True
            Me.tabBilancia.Visibility = False
            Me.tabCP.Visibility = False
            Me.tabOD.Visibility = False
            Me.tabOV.Visibility = False
            Me.tabPE.Visibility = False
            Me.tabPolozky.Visibility = False
            Me.tabSuvisiacaPosta.Visibility = False
            Me.tabSuvisiaceZariadenia.Visibility = False
            Me.tabUcastnici.Visibility = False
            Me.tabUcastniciSpisu.Visibility = False
            Me.tabUlohy.Visibility = False
            Me.tabVE.Visibility = False
            Me.tabVyberoveKonanie.Visibility = False
            Me.tabVykazPrac.Visibility = False
            Me.tabSpravy.Visibility = False
            Me.tabStromPripadu.Visibility = False
        End If
    End Sub

End Class
