' Shows tPripad records in a master grid, UPanelGridProjekt, fed by a server-side collection built
' on load, and hangs detail panels off it in tabs. Each tab's panel is created and bound to the
' master grid only when the tab control raises PageInit for that page, so tabs never opened cost
' nothing. Tab visibility and captions are switched by flags in AplikaciaData.SpolocneAppData and
' by module settings. The tree tab is the one panel the form keeps a reference to, so the
' RefreshChildData handler can re-point it at the focused row.
Imports DevExpress.Snap
Imports diag = System.Diagnostics
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet.Internal
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data

Public Class GridPripad
    Inherits bXtraForm


    ''' <summary>
    ''' Builds the form with no grid parameters and leaves all data setup to the Load handler.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Same as the plain constructor, but passes the grid parameters on to the base form.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The first activation only arms RefreshPoActivate and skips a refresh. Each later activation,
    ''' such as returning from another window, reloads the master grid if the flag is still set.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub

    ''' <summary>
    ''' Created in the Load handler and stays Nothing in design mode. The Poznamka tab also reads
    ''' it, so that tab relies on Load having run first.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun
    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' In design mode no unit of work or collection is created, and the grid panel is never
        ' initialised as a parent.
        If Not Systemove.IsDesignMode Then
            Dim Uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
            MainCollection = New XPServerCollectionSourceSun(Uow, GetType(tPripad))
            ' UplatnitCriteria is set before InitAsParent so the value is already in place when
            ' the panel initialises over MainCollection.
            UPanelGridProjekt.UplatnitCriteria = False
            UPanelGridProjekt.InitAsParent(MainCollection, Nothing, Me.AplikaciaWin, False, False)
        End If

    End Sub

    ''' <summary>
    ''' Stays Nothing until the tree tab is first opened. Until then the RefreshChildData handler
    ''' skips it.
    ''' </summary>
    Dim PanelTreePripad As uPanelTreePripad
    ''' <summary>
    ''' Keeps the tree tab in step with the master grid. When the grid asks its children to reload,
    ''' the tree is re-initialised on the newly focused case.
    ''' </summary>
    Private Sub UPanelGridProjekt_obnovujemChild() Handles UPanelGridProjekt.RefreshChildData

        If PanelTreePripad IsNot Nothing Then
            Dim rowHandle = UPanelGridProjekt.GridView.FocusedRowHandle
            Dim rowToken = UPanelGridProjekt.GridView.GetRow(rowHandle)
            ' CType throws if the focused row is not an XPObjectObneDor. When no row is focused,
            ' GetRow gives Nothing and the tree keeps its last case.
            Dim LastTpripadu As XPObjectObneDor = CType(rowToken, XPObjectObneDor)

            ' With no focused row the cast yields Nothing, and the tree is left as it was.
            If LastTpripadu IsNot Nothing Then

                PanelTreePripad.InitPanel(LastTpripadu, AplikaciaWin, UPanelGridProjekt)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs once per page when it is first shown. Each branch creates one panel, adds it to the
    ''' page and binds it to UPanelGridProjekt under a member name of tPripad. Most names come from
    ''' tPripad.Fields, and some are literal strings. Pages with no matching branch stay empty.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is tabUlohy Then

            Dim PanelUlohy As New uPanelGridUloha
            page.AddPanel(PanelUlohy, LayNew)
            ' Welnedor lists the tasks from UlohaZadana instead of Ulohy.
            If AplikaciaData.SpolocneAppData.Welnedor Then
                PanelUlohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.UlohaZadana.PropertyName, Nothing, AplikaciaWin, False, False)
            Else
                PanelUlohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
            End If


        ElseIf page Is BXtraTabProjektTree Then

            PanelTreePripad = New uPanelTreePripad
            page.AddPanel(PanelTreePripad, LayNew)

            ' Seeds the tree with the case focused when the tab first opens. Later focus changes
            ' reach it through the RefreshChildData handler.
            PanelTreePripad.InitPanel(UPanelGridProjekt.FocusedObject, AplikaciaWin, UPanelGridProjekt)

        ElseIf page Is tabDennik Then

            Dim UPanelGridPraca As New uPanelGridPraca
            page.AddPanel(UPanelGridPraca, LayNew)

            UPanelGridPraca.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Aktivity.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVykazPrac Then

            Dim UPanelGridPrace As New uPanelGridPraca
            page.AddPanel(UPanelGridPrace, LayNew)

            UPanelGridPrace.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prace.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPodPripady Then

            Dim PanelGridProjekt As New uPanelGridProjekt
            page.AddPanel(PanelGridProjekt, LayNew)
            PanelGridProjekt.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPrilohy Then

            Dim UPanelGridPrilohy As New uPanelGridFileEcoSun()

            ' Zaldera gets its own panel name and postfix. Both are set before the panel is added
            ' and initialised.
            If AplikaciaData.SpolocneAppData.Zaldera Then
                UPanelGridPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                UPanelGridPrilohy.DC_Postfix = "ZALDERA"
            End If

            page.AddPanel(UPanelGridPrilohy, LayNew)
            UPanelGridPrilohy.InitAsChildPanel(UPanelGridProjekt, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabSuvisiacaPosta Then

            Dim UPanelGridSuvPosta As New uPanelGridPosta()
            page.AddPanel(UPanelGridSuvPosta, LayNew)
            ' Unlike the plain grids, this panel is given EditPosta as its edit form type rather
            ' than Nothing.
            UPanelGridSuvPosta.InitAsChildPanel(UPanelGridProjekt, "SuvisiacaPosta", GetType(EditPosta), AplikaciaWin, False, False)

        ElseIf page Is tabSuvisiaceZariadenia Then

            Dim uPanelGridSuvZar As New uPanelGridSuvisiaceZariadenia()
            page.AddPanel(uPanelGridSuvZar, LayNew)
            uPanelGridSuvZar.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceZariadenia", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabZasahy Then

            Dim uPanelGridZasahy As New uPanelGrid()
            page.AddPanel(uPanelGridZasahy, LayNew)
            uPanelGridZasahy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Zasahy.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabUcastnici Then

            Dim PanelSuvisiace As New uPanelGrid()
            page.AddPanel(PanelSuvisiace, LayNew)
            PanelSuvisiace.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVyberoveKonanie Then

            Dim UserControlVK As New uPanelControlsVK()
            ' The selection panel is a user control, so it goes in with AddUserControl and no
            ' layout. It binds through InitAsGridChild rather than InitAsChildPanel.
            page.AddUserControl(UserControlVK, Nothing)

            UserControlVK.InitAsGridChild(UPanelGridProjekt, Nothing, AplikaciaWin)

        ElseIf page Is tabUcastniciSpisu Then

            ' Pravnik and Welnedor use a three-grid container. Grids 1, 2 and 3 pair with
            ' TypOrganizacie1, 2 and 3 and TypZobrazenia 1, 2 and 3. Other setups get a single
            ' grid over SuvisiaceOrganizacie, the same as tabUcastnici.
            If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then

                Dim UserControlSubSpisu As New ContainerSubjektovSpisu()
                page.AddUserControl(UserControlSubSpisu, Nothing)
                ' Only the Klienti grid stays visible. The Protistrana and Ostatne grids are
                ' hidden here but are still bound just below.
                UserControlSubSpisu.UPanelGridProtistrana.Visible = False
                UserControlSubSpisu.UPanelGridOstatne.Visible = False
                UserControlSubSpisu.UPanelGridKlienti.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie1", GetType(EditSuvisiacaOrganizacia3), AplikaciaWin, False, False)
                UserControlSubSpisu.UPanelGridKlienti.TypZobrazenia = 1

                UserControlSubSpisu.UPanelGridProtistrana.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie2", GetType(EditSuvisiacaOrganizacia3), AplikaciaWin, False, False)
                UserControlSubSpisu.UPanelGridProtistrana.TypZobrazenia = 2

                UserControlSubSpisu.UPanelGridOstatne.InitAsChildPanel(UPanelGridProjekt, "TypOrganizacie3", GetType(EditSuvisiacaOrganizaciaOstatne), AplikaciaWin, False, False)
                UserControlSubSpisu.UPanelGridOstatne.TypZobrazenia = 3
            Else
                Dim PanelSuvisiace As New uPanelGrid()
                page.AddPanel(PanelSuvisiace, LayNew)
                PanelSuvisiace.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, AplikaciaWin, False, False)
            End If


        ElseIf page Is tabPoznamka Then

            Dim BMemoRTFPoznamky As New RTFpanel
            page.AddUserControl(BMemoRTFPoznamky, Nothing)
            ' The RTF panel gets MainCollection and the member name Poznamka. The collection is
            ' the one built in the Load handler.
            BMemoRTFPoznamky.InitAsGridChild(UPanelGridProjekt, MainCollection, "Poznamka", AplikaciaWin)

        ElseIf page Is tabBilancia Then

            Dim PanelBilancia As New uPanelGrid()
            page.AddPanel(PanelBilancia, LayNew)
            PanelBilancia.InitAsChildPanel(UPanelGridProjekt, "Bilancia", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVE Then

            Dim UPanelGridRokVE As New uPanelGridRokVE()
            ' NameOf gives the plain string "RokVE", so renaming the property keeps this value in
            ' step. The PE, OD, OV and CP branches below follow the same pattern, with their own
            ' year property, name and postfix.
            UPanelGridRokVE.RokProperty = NameOf(tPripad.RokVE)
            UPanelGridRokVE.Name = "UPanelGridVE"
            UPanelGridRokVE.DC_Postfix = "VEFA"
            ' Name and DC_Postfix are assigned before AddPanel and InitAsChildPanel, so both are
            ' already set when the panel is added and bound.
            page.AddPanel(UPanelGridRokVE, LayNew)
            UPanelGridRokVE.InitAsChildPanel(UPanelGridProjekt, "VE", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPE Then

            Dim UPanelGridRokPE As New uPanelGridRokPE()
            UPanelGridRokPE.RokProperty = NameOf(tPripad.RokPE)
            UPanelGridRokPE.Name = "UPanelGridPE"
            UPanelGridRokPE.DC_Postfix = "PEFA"
            page.AddPanel(UPanelGridRokPE, LayNew)
            UPanelGridRokPE.InitAsChildPanel(UPanelGridProjekt, "PE", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabOD Then

            Dim UPanelGridRokOD As New uPanelGridRokODPF()
            UPanelGridRokOD.Name = "UPanelGridOD"
            UPanelGridRokOD.RokProperty = NameOf(tPripad.RokODPFV)
            UPanelGridRokOD.DC_Postfix = "ODPFV"
            page.AddPanel(UPanelGridRokOD, LayNew)
            UPanelGridRokOD.InitAsChildPanel(UPanelGridProjekt, "ODPFV", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabOV Then

            Dim UPanelGridRokOD As New uPanelGridRokOVFP()
            UPanelGridRokOD.Name = "UPanelGridOV"
            UPanelGridRokOD.RokProperty = NameOf(tPripad.RokOVPFD)
            UPanelGridRokOD.DC_Postfix = "OVPFD"
            page.AddPanel(UPanelGridRokOD, LayNew)
            UPanelGridRokOD.InitAsChildPanel(UPanelGridProjekt, "OVPFD", Nothing, AplikaciaWin, False, False)


        ElseIf page Is tabCP Then

            Dim UPanelGridRokCP As New uPanelGridRokCP()
            UPanelGridRokCP.Name = "UPanelGridCP"
            UPanelGridRokCP.RokProperty = NameOf(tPripad.RokCP)
            UPanelGridRokCP.DC_Postfix = "CP"
            page.AddPanel(UPanelGridRokCP, LayNew)
            UPanelGridRokCP.InitAsChildPanel(UPanelGridProjekt, "CP", Nothing, AplikaciaWin, False, False)


        End If

    End Sub

    ''' <summary>
    ''' Runs after Load, when the form is first displayed, and adjusts captions that depend on the
    ''' installation flags.
    ''' </summary>
    Private Sub GridProjektNew_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        With AplikaciaData.SpolocneAppData

            'Nazvy
            If .Pravnik Or .Welnedor Then

                ' Only Pravnik and Welnedor rename the sub-case tab and the form title.
                tabPodPripady.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(tabPodPripady.Text, MLString.ml_string(2225, "Pod.Spisy"))

                ' The form title goes through the same DajTextPravnik call, with the shared
                ' STR_Spisy constant as the second argument. The cast assumes AplikaciaData is an
                ' AplikaciaDataEcosun and throws otherwise.
                Me.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.Text, EcoSun.Data.Konstanty.STR_Spisy)

            End If

        End With

        ' Sets the root layout group to LayoutVisibility.Always once the form is shown.
        BLayoutControl1.Root.Visibility = LayoutVisibility.Always


    End Sub

    ''' <summary>
    ''' Raised by the tab control to set which tabs appear. Some tabs follow named CRM module
    ''' switches through DajViditelnost, and others follow installation flags.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        With AplikaciaData.SpolocneAppData

            'Vyk.prace

            tabVykazPrac.Visibility = Me.AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
            tabSuvisiaceZariadenia.Visibility = Me.AplikaciaData.DajViditelnost("CrmModulyZariadenia")

            ' The later assignment in this handler wins, so this DajViditelnost value is replaced
            ' by the Pravnik-or-Welnedor result below.
            tabSuvisiacaPosta.Visibility = Me.AplikaciaData.DajViditelnost("CrmModulyListovaPosta")

            'Ulohy
            tabUlohy.Visibility = Me.AplikaciaData.DajViditelnost("CrmModulyUlohy")

            tabDennik.Visibility = .Welnedor
            tabZasahy.Visibility = .Kanal
            tabUcastnici.Visibility = .Cyreza
            tabVyberoveKonanie.Visibility = .Cyreza


            tabSuvisiacaPosta.Visibility = .Pravnik Or .Welnedor
            tabUcastniciSpisu.Visibility = .Pravnik Or .Welnedor

            ' The cast throws unless the MDI main form is a frmMDIEcoSunMain. The global settings
            ' it yields drive the Fenrevel tabs.
            Dim nastaveniaEco = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global

            With Me.AplikaciaData.SpolocneAppData.Moduly

                ' A tab needs the Fenrevel module plus the matching settings. For example, with
                ' Fenrevel on, Faktury off and Sklad on, the VE tab shows. With Fenrevel off it is
                ' hidden whatever the settings say. CP needs only the CPCD setting besides the
                ' module.
                tabVE.Visibility = .Fenrevel And (nastaveniaEco.FenrevelModulyFaktury Or nastaveniaEco.FenrevelModulySklad)
                tabOD.Visibility = .Fenrevel And (nastaveniaEco.FenrevelModulyObj Or nastaveniaEco.FenrevelModulyPF)
                tabCP.Visibility = .Fenrevel And nastaveniaEco.FenrevelModulyCPCD

            End With


        End With

    End Sub


End Class
