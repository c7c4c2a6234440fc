' Shows a grid of tDokladODPFV documents with tabs of related detail panels. On Load it builds a
' filter from the user's HS and allowed document types, ANDs it with the caller-supplied
' CriteriaFaDl, and binds the result as a server-mode collection to the main panel UPanelGridVE.
' Each tab's panel is built when the tab control raises PageInit and is attached as a child of
' UPanelGridVE. The Poznamka and Texty tabs also use VeCol, so they rely on Load having run first.
' InitVisibility decides which tabs are shown, and closing the form calls PozatvarajOkna for OD
' and OD_X.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Fenrevel
Public Class GridODPFV
    Inherits bXtraForm
    ''' <summary>
    ''' Set by the caller before Load; it is handed to UPanelGridVE and picks the panel's
    ''' DC_Postfix.
    ''' </summary>
    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Caller-supplied filter that is ANDed with the HS and document-type filter built in Load;
    ''' Nothing adds no restriction.
    ''' </summary>
    Public CriteriaFaDl As CriteriaOperator
    ''' <summary>
    ''' Created in Load; the RTF panels on the Poznamka and Texty tabs are bound to it as well, so
    ''' it must exist before those tabs are initialized.
    ''' </summary>
    Private VeCol As XPServerCollectionSourceSun
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Odberatelske

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Quick search is off here. RokVisible is set to False again in Load, so once the form has
        ' loaded the year selector is hidden.
        UPanelGridVE.UseQuickSearch = False
        UPanelGridVE.RokVisible = True
        UPanelGridVE.NedavatMesiacDoTextu = True
    End Sub

    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Kvôli možnosti vytvorit GridVE priamo z Builder formulara
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lGridFormParametre"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()


    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()

    End Sub

    Private Sub GridODPFV_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Nothing is built at design time.
        If Systemove.IsDesignMode Then Exit Sub

        ' New unit of work that backs the server collection created below.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)


        Dim vyberHSCriteria As CriteriaOperator = Nothing
        Dim uzivatelNastaveniaOASIS As tNastaveniaOasisUzivatel = AplikaciaData.Nastavenia.UzivatelOasis
        ' The HS filter applies only when the user has an HS and the OASIS user settings leave HS
        ' filtering on; otherwise vyberHSCriteria stays Nothing.
        If (Not AplikaciaData.Nastavenia.Uzivatel.HS Is Nothing) AndAlso uzivatelNastaveniaOASIS.NefiltrovatDokladyPodlaHS = False Then
            ' The ? placeholder takes the HS Oid, giving HS = that Oid.
            vyberHSCriteria = CriteriaOperator.Parse(String.Format("{0}=?", "HS"), AplikaciaData.Nastavenia.Uzivatel.HS.Oid)
            If AplikaciaData.SpolocneAppData.ElneNex Then
                ' For ElneNex, documents with no HS are listed as well; this replaces the plain HS
                ' filter set just above.
                vyberHSCriteria = CriteriaOperator.Parse(String.Format("{0}=? or isnull({1})", "HS", "HS"), AplikaciaData.Nastavenia.Uzivatel.HS.Oid)
            End If
        End If
        ' Restricts Typ.Oid to the document types the user may see for OD_PFV; when this returns
        ' Nothing, only the HS filter remains.
        Dim vyberCisloradyCrit As CriteriaOperator = uzivatelNastaveniaOASIS.DajCriteriaPrePovoleneTypyDokladu(eTpoh.OD_PFV, "Typ.Oid")
        ' CriteriaOperator.And skips Nothing operands, so with no HS filter the result is the type
        ' filter alone.
        If Not vyberCisloradyCrit Is Nothing Then vyberHSCriteria = CriteriaOperator.And(vyberHSCriteria, vyberCisloradyCrit)

        ' Example: a user with an HS, ElneNex off, no type restriction and CriteriaFaDl Nothing
        ' gives the criteria HS = that Oid and nothing more.
        VeCol = New XPServerCollectionSourceSun(uow, GetType(tDokladODPFV), CriteriaOperator.And(CriteriaFaDl, vyberHSCriteria), False)

        UPanelGridVE.RokVisible = False
        With UPanelGridVE
            .FaSkl = Me.FaSkl
            ' Warehouse mode (SKL) uses the OD postfix; every other FaSkl value uses ODPFV.
            If FaSkl = eFaSkl.SKL Then
                .DC_Postfix = "OD"
            Else
                .DC_Postfix = "ODPFV"
            End If

            ' Makes UPanelGridVE the parent grid over VeCol, with EditODPFV as its edit form;
            ' every child panel built in PageInit attaches to it.
            .InitAsParent(VeCol, GetType(EditODPFV), AplikaciaWin, False, False)

        End With
    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabObjedPrijate.PageInit
        ' Builds the panel for the tab page being initialized. The string given to
        ' InitAsChildPanel selects which related data of the parent grid's current document the
        ' child shows.
        If page Is BXtraTabPolozky Then
            Dim uPGPol As New uPanelGridPol
            page.AddPanel(uPGPol, LayNew)
            uPGPol.DC_Postfix = "OD"
            ' For Jaldebex, the items grid uses its own postfix instead of OD.
            If AplikaciaData.SpolocneAppData.Jaldebex Then uPGPol.DC_Postfix = "OD_Jaldebex"
            ' Items can be viewed on this tab but not edited.
            uPGPol.ZakazEdit = True
            uPGPol.TpohPanelu = eTpoh.OD_PFV
            uPGPol.InitAsChildPanel(UPanelGridVE, "Polozky", GetType(EditPolVE), AplikaciaWin, False, False)


        ElseIf page Is BXtraTabSumar Then
            Dim uPDphZlavy As New uPanelDphZlavy
            page.AddUserControl(uPDphZlavy, Nothing)
            uPDphZlavy.InitAsGridChild(UPanelGridVE)


        ElseIf page Is BXtraTabDph Then
            Dim uPGDPH As New uPanelGridDPH
            page.AddPanel(uPGDPH, LayNew)
            uPGDPH.DC_Postfix = "OD"
            uPGDPH.InitAsChildPanel(UPanelGridVE, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)


        ElseIf page Is BXtraTabUhrady Then
            Dim uPGUhr As New uPanelGridSaldoPol
            page.AddPanel(uPGUhr, LayNew)
            uPGUhr.DC_Postfix = "OD"
            uPGUhr.InitAsChildPanel(UPanelGridVE, "Uhrady", Nothing, AplikaciaWin, False, False)
            uPGUhr.InicializaciaHotovostneUhrady()


        ElseIf page Is BXtraTabPrilohy Then
            Dim uPGFli As New uPanelGridFileEcoSun
            page.AddPanel(uPGFli, LayNew)
            uPGFli.InitAsChildPanel(UPanelGridVE, "Prilohy", Nothing, AplikaciaWin, False, False)


        ElseIf page Is BXtraTabDokladyFS Then
            ' The DokladyFS tab is read-only: edit, new, delete and new-on-double-click are all
            ' disabled, and RokProperty names the property that holds the selected year.
            Dim uPGVFA As New uPanelGridRokDokladyOPF
            uPGVFA.RokProperty = "DokladyFSRok"
            uPGVFA.OpravaDisabled = True
            uPGVFA.NovyDisabled = True
            uPGVFA.NechcemNovyDvojklik = True
            uPGVFA.VymazDisabled = True
            uPGVFA.DC_Postfix = "OD"
            uPGVFA.InitAsChildPanel(UPanelGridVE, "DokladyFSN", Nothing, AplikaciaWin, False, False)
            page.AddPanel(uPGVFA, LayNew)


        ElseIf page Is BXtraTabVE Then
            ' Same read-only setup as the DokladyFS tab, for VE documents.
            Dim uPGVFA As New uPanelGridRokVE
            uPGVFA.RokProperty = "DokladyVeRok"
            uPGVFA.OpravaDisabled = True
            uPGVFA.NovyDisabled = True
            uPGVFA.NechcemNovyDvojklik = True
            uPGVFA.VymazDisabled = True
            uPGVFA.DC_Postfix = "OD"
            uPGVFA.InitAsChildPanel(UPanelGridVE, "DokladyVE", Nothing, AplikaciaWin, False, False)
            page.AddPanel(uPGVFA, LayNew)
        ElseIf page Is BXtraTabVI Then
            ' Same read-only setup again, for VI documents.
            Dim uPGVFA As New uPanelGridRokVI
            uPGVFA.RokProperty = "DokladyViRok"
            uPGVFA.OpravaDisabled = True
            uPGVFA.NovyDisabled = True
            uPGVFA.NechcemNovyDvojklik = True
            uPGVFA.VymazDisabled = True
            uPGVFA.DC_Postfix = "OD"
            uPGVFA.InitAsChildPanel(UPanelGridVE, "DokladyVI", Nothing, AplikaciaWin, False, False)
            page.AddPanel(uPGVFA, LayNew)

        ElseIf page Is BXtraTabPoznamka Then
            Dim uPoznamka2 As New RTFpanel
            page.AddUserControl(uPoznamka2, Nothing)
            ' Bound to both the parent grid and VeCol, so it edits the Poznamka text of the
            ' current document.
            uPoznamka2.InitAsGridChild(UPanelGridVE, VeCol, "Poznamka", AplikaciaWin)
            uPoznamka2.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabTexty Then
            Dim uPanelDva1 As New uPanelDvaTexty
            page.AddUserControl(uPanelDva1, Nothing)
            uPanelDva1.RtFpanelVrchny.InitAsGridChild(UPanelGridVE, VeCol, "TextVrchny", AplikaciaWin)
            uPanelDva1.RtFpanelSpodny.InitAsGridChild(UPanelGridVE, VeCol, "TextSpodny", AplikaciaWin)
            uPanelDva1.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelDva1.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageUdalostiDokladu Then
            Dim uPGUdalosti As New uPanelGridUdalostDokladu
            page.AddPanel(uPGUdalosti, LayNew)
            uPGUdalosti.ZakazEdit = True
            uPGUdalosti.InitAsChildPanel(UPanelGridVE, "UdalostiDokladu", Nothing, AplikaciaWin, False, False)



        ElseIf page Is BXtraTabPageUlohy Then
            Dim uPGUlohy As New uPanelGridUloha
            page.AddPanel(uPGUlohy, LayNew)
            uPGUlohy.DC_Postfix = "OD"
            uPGUlohy.InitAsChildPanel(UPanelGridVE, "Ulohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabPageVykazPrace Then
            Dim uPGPraca As New uPanelGridPraca
            page.AddPanel(uPGPraca, LayNew)
            ' Before the work-report edit form opens, NastavZdrojVykazuPrace fills the new record
            ' from the current document.
            AddHandler uPGPraca.PredEditFormShow, AddressOf NastavZdrojVykazuPrace
            uPGPraca.InitAsChildPanel(UPanelGridVE, "VykazPrace", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabVyrobnePrikazy Then
            Dim uPanelGridVP As New uPanelGrid
            uPanelGridVP.SkrytAZakazatEditTlacitka() 'Grid VyrobnePrikazy je len na čítanie
            uPanelGridVP.InitAsChildPanel(UPanelGridVE, "PolozkyVP", Nothing, AplikaciaWin, False, False)
            page.AddPanel(uPanelGridVP, LayNew)

        ElseIf page Is TabPageParametre Then
            ' Two chained grids: the first shows the document's items and the second shows the
            ' parameters of the selected item.
            Dim uPanelDvaGridy As New uPanelDvaGridyParametre

            page.AddUserControl(uPanelDvaGridy, Nothing)
            uPanelDvaGridy.UPanelGrid1.InitAsChildPanel(UPanelGridVE, "Polozky", GetType(EditPolVE), AplikaciaWin, False, False)
            uPanelDvaGridy.UPanelGrid1.jePrezeraciMod = True
            uPanelDvaGridy.UPanelGrid1.ZakazEdit = True
            ' Grid2's parent is Grid1, not UPanelGridVE, so its rows follow the selected item
            ' rather than the document.
            uPanelDvaGridy.UPanelGrid2.InitAsChildPanel(uPanelDvaGridy.UPanelGrid1, "Parametre", Nothing, AplikaciaWin, False, False)
            uPanelDvaGridy.UPanelGrid2.NechcemNovyDvojklik = True
            uPanelDvaGridy.UPanelGrid2.NieBaseGridDvojklik = True

        End If




    End Sub

    Private Sub NastavZdrojVykazuPrace(EditFormular As _frmEditDetail)
        ' Only runs for a new record or the Opravovaju_vypnuty mode; any other mode leaves the
        ' record as it is.
        If EditFormular.EditMod <> EditMod.Novy AndAlso EditFormular.EditMod <> EditMod.Opravovaju_vypnuty Then Exit Sub
        Dim doklad As tDoklad = TryCast(EditFormular.ParentObject, tDoklad)
        Dim prac As tPraca = TryCast(EditFormular.EditObject, tPraca)
        ' Both casts must succeed; if either object is of another type, nothing is filled in.
        If doklad Is Nothing OrElse prac Is Nothing Then Exit Sub
        prac.OidZdroj = doklad.Oid
        ' The source is recorded as the document's Oid together with its full type name.
        prac.Tabulka = doklad.GetType.ToString()
        prac.RokZdroja = doklad.AplikaciaDataEcoSun.ROT.AppRok.Rok
        ' Organizacia and Pripad are fetched again through the work record's own unit of work,
        ' because XPO refuses references to objects from another session; a missing value on the
        ' document is copied as Nothing.
        prac.Organizacia = If(doklad.Organizacia Is Nothing, Nothing, prac.Uow.GetObjectByKey(Of tOrganizacia)(doklad.Organizacia.Oid))
        prac.Pripad = If(doklad.Zakazka Is Nothing, Nothing, prac.Uow.GetObjectByKey(Of tPripad)(doklad.Zakazka.Oid))
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabObjedPrijate.InitVisibility
        BXtraTabDph.Visibility = AplikaciaData.PlatcaDPH
        BXtraTabVyrobnePrikazy.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyRozsirenaVyroba")
        'Málo miesta na karte VP vykazovaniePrace a pridavamPolozkyDoProjektu
        TabPageParametre.Visibility = (AplikaciaData.DajViditelnost("FenrevelModulyParametre")) And Not Licencie.Mini Or Not Licencie.Nove24

    End Sub

    Private Sub uPanelGridVe_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub


    End Sub

    Private Sub GridVE_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing this grid also calls PozatvarajOkna for OD and OD_X.
        AplikaciaWin.PozatvarajOkna("OD")
        AplikaciaWin.PozatvarajOkna("OD_X")

    End Sub


End Class
End Namespace
