' Edit form for one person's certificate (tOsvedcenieOsoba). The constructor picks up a person
' passed by the caller, InitProperties binds the controls and narrows the selectable persons using
' global settings, and Load fixes that person on the record. Choosing a repeating training
' definition deletes and rebuilds the certificate's training kinds and groups, then copies their
' dates into the validity fields. Editing those date fields writes them back to the matching
' training kind row. The public nerobRefres flag mutes the definition lookup handler while link
' rows are created. Option Compare Text makes string comparisons here, including tab page names,
' case-insensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data.ExtensionsMethods


''' <summary>
''' Works on the base form's EditObject and EditUnitOfWork, so every object it finds or creates
''' lives in the same unit of work as the edited certificate.
''' </summary>
Public Class EditOsvedcenie
    Inherits _frmEditDetail


    ''' <summary>
    ''' Typed view of the base EditObject. CType returns Nothing for a Nothing edit object and
    ''' throws InvalidCastException for an object of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectOsvedcenieOsoba() As tOsvedcenieOsoba
        Get
            Return CType(MyBase.EditObject, tOsvedcenieOsoba)
        End Get
    End Property

    ''' <summary>
    ''' Person supplied by the caller through EditDetailParametre. It is set in the constructor and
    ''' read only in Load, where it is reloaded into EditUnitOfWork.
    ''' </summary>
    Private lPomocnyObjektOsoba As tOsoba
    ''' <summary>
    ''' While True, BLookUpEditXnoOpakovaneSkolenie_EditValueChanged returns at once. Both
    ''' NajdiVytvor functions set it around creating a new link row and reset it to False before
    ''' returning on either branch.
    ''' </summary>
    Public nerobRefres As Boolean = False
    ''' <summary>
    ''' Parameterless constructor used by the designer. It skips InitProperties and the caller
    ''' person lookup.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor. InitProperties runs after MyBase.New(EDP), so base state such as
    ''' EditMod, EditUnitOfWork and AplikaciaData is already available to it.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        If Not Systemove.IsDesignMode Then
            InitProperties()
            ' PomocnyObjekt takes precedence. If it is set but is not a tOsoba, ParentObject is
            ' not consulted and no person is captured.
            If EDP.PomocnyObjekt IsNot Nothing Then
                If TypeOf EDP.PomocnyObjekt Is tOsoba Then
                    lPomocnyObjektOsoba = CType(EDP.PomocnyObjekt, tOsoba)
                End If
            ElseIf EDP.ParentObject IsNot Nothing Then
                If TypeOf EDP.ParentObject Is tOsoba Then
                    lPomocnyObjektOsoba = CType(EDP.ParentObject, tOsoba)
                End If
            End If
        End If
    End Sub
    Private Sub InitProperties()
        ' Starts from every person with a non-empty surname. Each later step only narrows this
        ' query.
        Dim osobyQuery As IQueryable(Of tOsoba) = From os In GetQuery(Of tOsoba)() Where Not String.IsNullOrEmpty(os.Priezvisko)
        Dim [global] As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        Dim sposobEvidencieOsvedceni As Integer = [global].SposobEvidencieOsvedceni
        Dim lPocet As Integer = osobyQuery.Count
        ' In the EcoFundTest application type, the list is always limited to the own organization,
        ' whatever SposobEvidencieOsvedceni says.
        If AplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.EcoFundTest Then
            osobyQuery = osobyQuery.Where(Function(x) x.Organizacia.Oid = [global].VlastnaOrganizacia.Oid)
        Else
            ' Setting 1 limits the list to the own organization and setting 2 to revision
            ' technicians. Any other value adds no filter.
            Select Case sposobEvidencieOsvedceni
                Case 1
                    osobyQuery = osobyQuery.Where(Function(x) x.Organizacia.Oid = [global].VlastnaOrganizacia.Oid)
                Case 2
                    osobyQuery = osobyQuery.Where(Function(x) x.ReviznyTechnik = True)
            End Select
        End If
        lPocet = osobyQuery.Count
        ' For a new record, when the AppPam licence is present, only persons with
        ' ZamestanecAktivnyPP = 1 can be picked. Existing certificates keep the wider list, so an
        ' inactive holder still displays.
        If Me.EditMod = EditMod.Novy AndAlso CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppPam Then
            osobyQuery = From p In osobyQuery Where p.ZamestanecAktivnyPP = 1
        End If
        lPocet = osobyQuery.Count
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqOsoba, "CeleMeno", osobyQuery, "Osoba!", {"PriezviskoMenoTitul", "Organizacia.Nazov"}, 750, 0)
        ' Both lookup collections are created in EditUnitOfWork, so a picked definition or
        ' certificate kind belongs to the same session as the edited certificate and can be
        ' assigned to it directly.
        BindXpoLookup(BLookUpEditXnoDruhOsvedcenia, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhOsvedcenia)), "DruhOsvedcenia!", {"Nazov"})
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoDateEdit(BDateEditPlatnostOd, "PlatnostOd")
        BindXpoDateEdit(BDateEditPlatnostDo, "PlatnostDo")
        BindXpoLookup(BLookUpEditXnoOpakovaneSkolenie, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tCisDefiniciaSkolenia)), "OpakovaneSkolenie!", {"Nazov", "Skratka"})
        BindXpoCheckEdit(BCheckEditNezahrnatDoPlanuSkol, "NezahrnatDoPlanuSkol")
    End Sub


    ''' <summary>
    ''' The training kinds and groups tabs follow the training module's visibility. The attachments
    ''' tab is shown when either the certificate module or the training module is visible.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Me.BXtraTabPageDruhySkolenia.Visibility = AplikaciaData.DajViditelnost("VtzModulySkolenia")
        Me.BXtraTabPageSkupiny.Visibility = AplikaciaData.DajViditelnost("VtzModulySkolenia")
        If AplikaciaData.DajViditelnost("VtzModulyOsvedcenia") Or
                AplikaciaData.DajViditelnost("VtzModulySkolenia") Then
            Me.BXtraTabPagePrilohy.Visibility = True
        Else
            Me.BXtraTabPagePrilohy.Visibility = False

        End If

    End Sub

    ''' <summary>
    ''' Builds a tab's content when that page is first initialised. Each grid panel is bound as a
    ''' child editor of the certificate through the named collection property.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case Me.BXtraTabPageDruhySkolenia.Name
                Dim panel As New uPanelGridDruhSkoleniaOsoba
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(Me.EditObject, "DruhySkoleniaOsoba", Nothing, Me.AplikaciaWin, True, Nothing, True)
                ' These rows are produced by RefreshDruhSkupinaOsvedcenia from the chosen
                ' definition, so the grid's new, edit and copy buttons are hidden.
                panel.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                panel.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                panel.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Case Me.BXtraTabPageSkupiny.Name
                Dim panel As New uPanelGridSkupinaSkoleni
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(Me.EditObject, "Skupiny", Nothing, Me.AplikaciaWin, True, Nothing, True)
                panel.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                panel.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                panel.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Case Me.BXtraTabPagePrilohy.Name
                Dim panel As New uPanelGridFileEcoSun
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)
            ' The notes page is a rich-text panel bound to the Poznamky property, not a grid.
            Case Me.BXtraTabPagePoznamky.Name
                Dim panel As New RTFpanel
                page.AddUserControl(panel, Nothing)
                BindXpoRtfPanel(panel, "Poznamky")
        End Select
    End Sub


    ''' <summary>
    ''' For a new record, switches the four-button control into its NovyKopia mode. Called last in
    ''' Load.
    ''' </summary>
    Private Sub NovyZaznam()
        If Me.EditMod = EditMod.Novy Then
            Me.UcStyriEditTlacitka1.NovyKopia = True
        End If
    End Sub

    ''' <summary>
    ''' Runs once when the form loads. It fixes the caller's person on the certificate and shows the
    ''' certificate-kind and training-course layout items according to module visibility.
    ''' </summary>
    Private Sub EditOsvedcenieOsoba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lOsoba As tOsoba = Nothing
        If lPomocnyObjektOsoba IsNot Nothing Then
            ' The caller's person may come from another session, so the same Oid is looked up
            ' again inside EditUnitOfWork before it is assigned.
            lOsoba = EditUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse(
                                                                  "Oid = ?",
                                                                  lPomocnyObjektOsoba.Oid))
        End If
        If lOsoba IsNot Nothing Then
            Me.EditObjectOsvedcenieOsoba.Osoba = lOsoba
            ' Once the person comes from the caller, the person lookup is disabled so the
            ' certificate cannot be moved to someone else.
            If Me.EditObjectOsvedcenieOsoba.Osoba IsNot Nothing Then Me.BSearchLookUpEditLinqOsoba.Enabled = False
        End If
        If AplikaciaData.DajViditelnost("VtzModulyOsvedcenia") Then
            Me.BLayoutControlItemDruhOsvedcenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.BLayoutControlItemDruhOsvedcenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        If AplikaciaData.DajViditelnost("VtzModulySkolenia") Then
            Me.BLayoutControlItemSkolenieKurz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.BLayoutControlItemSkolenieKurz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        NovyZaznam()
    End Sub

    ''' <summary>
    ''' Metóda v päti kede nájde v DB definovaný druh školenia priradí k osvedčeniu osoby novo vytvorený 
    ''' </summary>
    ''' <param name="druhSkolenia">Druh školenia na ktorý sa hľadá alebo na základe ktorého sa vytvorí osoba druh školenia</param>
    ''' <param name="osvedcenieOsoba">osvedčenie ku ktorému sa hľadá priradenie</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function NajdiVytvorDruhSkoleniaOsoba(ByVal druhSkolenia As tDruhSkolenia, ByVal osvedcenieOsoba As tOsvedcenieOsoba) As tDruhSkoleniaOsoba
        ' Returns Nothing when either argument is missing. Otherwise it returns the link row
        ' between this training kind and the certificate, creating one if the unit of work has
        ' none.
        If druhSkolenia Is Nothing Or osvedcenieOsoba Is Nothing Then Return Nothing
        Dim lDruhSkoleniaOsoba As tDruhSkoleniaOsoba = EditUnitOfWork.FindObject(Of tDruhSkoleniaOsoba)(
                                                                  CriteriaOperator.Parse(
                                                                  "DruhSkolenia=? And OsvedcenieOsoba=?",
                                                                  druhSkolenia,
                                                                  osvedcenieOsoba))
        If lDruhSkoleniaOsoba Is Nothing Then
            ' A new row takes its last training date from PlatnostOd, or from today when that
            ' field is empty. The next date is then derived from it, and the organization is
            ' copied from the certificate's person, or Nothing if there is no person.
            lDruhSkoleniaOsoba = New tDruhSkoleniaOsoba(CType(Me.EditUnitOfWork, UnitOfWorkEcoSun)) With {.DruhSkolenia = druhSkolenia}
            nerobRefres = True
            lDruhSkoleniaOsoba.OsvedcenieOsoba = osvedcenieOsoba
            If DataSpolFun.MaHodnotu(BDateEditPlatnostOd.EditValue) Then
                lDruhSkoleniaOsoba.DatumPoslednehoSkolenia = CType(BDateEditPlatnostOd.EditValue, Date)
            Else
                lDruhSkoleniaOsoba.DatumPoslednehoSkolenia = Today
            End If
            DatumNasledujucehoSkolenia(lDruhSkoleniaOsoba)
            lDruhSkoleniaOsoba.OrganizaciaVCaseSkolenia = osvedcenieOsoba?.Osoba?.Organizacia
            lDruhSkoleniaOsoba.Save()
        Else
            ' An existing row only gets its next date recalculated and is added to the
            ' certificate's DruhySkoleniaOsoba collection.
            DatumNasledujucehoSkolenia(lDruhSkoleniaOsoba)
            osvedcenieOsoba.DruhySkoleniaOsoba.Add(lDruhSkoleniaOsoba)
        End If
        nerobRefres = False
        Return lDruhSkoleniaOsoba
    End Function

    ''' <summary>
    ''' Sets the next training date on a link row. Nothing is done in delete mode or for a Nothing
    ''' row.
    ''' </summary>
    Private Sub DatumNasledujucehoSkolenia(druhSkoleniaOsoba As tDruhSkoleniaOsoba)
        If Me.EditMod = EditMod.Zmazat OrElse druhSkoleniaOsoba Is Nothing Then Exit Sub
        If Me.EditMod = EditMod.Novy Then
            druhSkoleniaOsoba.DatumNasledujucehoSkolenia = ZistiDatumNasledujucehoSkolenia(druhSkoleniaOsoba)
        Else
            ' In edit mode the computed date is compared with PlatnostDo on the date part only. If
            ' they differ and the user answers yes to keeping the original, PlatnostDo is written
            ' back over the computed value.
            druhSkoleniaOsoba.DatumNasledujucehoSkolenia = ZistiDatumNasledujucehoSkolenia(druhSkoleniaOsoba)
            If DataSpolFun.MaHodnotu(BDateEditPlatnostDo.EditValue) Then
                If CType(BDateEditPlatnostDo.EditValue, Date).Date <> druhSkoleniaOsoba.DatumNasledujucehoSkolenia.Date Then
                    If Info.Yn("Pozor, zmena dátumu nasledujúceho školenia!",
                        "Ponechať pôvodný dátum nasledujúceho školenia?") Then
                        druhSkoleniaOsoba.DatumNasledujucehoSkolenia = CType(BDateEditPlatnostDo.EditValue, Date)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Metóda v päti kede nájde v DB definovaný záznam skupiny skolenia priradí k osvedcenia osoby novo vytvorený 
    ''' </summary>
    ''' <param name="skupinaSkolenia">Skupina školenia na ktorý sa hľadá alebo na základe ktorého sa vytvorí skupina osoby</param>
    ''' <param name="osvedcenieOsoba">osvedčenie ku ktorému sa hľadá priradenie</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function NajdiVytvorSkupinuSkoleniaOsoba(ByVal skupinaSkolenia As tCisDefSkoleniaSkupina, ByVal osvedcenieOsoba As tOsvedcenieOsoba) As tSkupinaOpravneniaOsoba
        ' Same find-or-create logic as NajdiVytvorDruhSkoleniaOsoba, but for group rows. Groups
        ' carry no dates, so only the reference and the certificate are set.
        If skupinaSkolenia Is Nothing Or osvedcenieOsoba Is Nothing Then Return Nothing
        Dim lSkupinaSkoleniaOsoba As tSkupinaOpravneniaOsoba = EditUnitOfWork.FindObject(Of tSkupinaOpravneniaOsoba)(
                                                                  CriteriaOperator.Parse(
                                                                  "SkupinaOpravnenia=? And OsvedcenieOsoba=?",
                                                                  skupinaSkolenia,
                                                                  osvedcenieOsoba))
        If lSkupinaSkoleniaOsoba Is Nothing Then
            lSkupinaSkoleniaOsoba = New tSkupinaOpravneniaOsoba(CType(Me.EditUnitOfWork, UnitOfWorkEcoSun)) With {.SkupinaOpravnenia = skupinaSkolenia}
            nerobRefres = True
            lSkupinaSkoleniaOsoba.OsvedcenieOsoba = osvedcenieOsoba
            lSkupinaSkoleniaOsoba.Save()
        Else
            osvedcenieOsoba.Skupiny.Add(lSkupinaSkoleniaOsoba)
        End If
        nerobRefres = False
        Return lSkupinaSkoleniaOsoba
    End Function

    ''' <summary>
    ''' Vytvorí skupinu opravnení a druhy školení podľa definicie školẹnia 
    ''' </summary>
    ''' <remarks>toto bude fungovať len po načítaní určitých hodnôt </remarks>
    Private Sub RefreshDruhSkupinaOsvedcenia(refreshPodlaDefinicie As tCisDefiniciaSkolenia)
        ' Rebuilds the certificate's training kinds and groups from a definition. A Nothing
        ' definition leaves everything untouched.
        Dim lJeDruhSkolenia As Boolean = True
        Dim lJeSkupinaSkolenia As Boolean = True
        If refreshPodlaDefinicie Is Nothing Then Exit Sub

        ' All current kind and group rows are deleted first, so rows from a previously chosen
        ' definition do not remain next to the new ones.
        EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.DruhySkoleniaOsoba)
        EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.Skupiny)
        If refreshPodlaDefinicie.DruhySkoleni IsNot Nothing Then
            ' The definition's own collections only decide whether to rebuild and whether to show
            ' the tab. The rows themselves come from a fresh query of tCisDefSkoleniaDruh and
            ' tCisDefSkoleniaSkupina filtered by this definition.
            If refreshPodlaDefinicie.DruhySkoleni.Count > 0 Then
                Dim druhySkoleniaCollection As New XPCollectionSun(Me.EditUnitOfWork, GetType(tCisDefSkoleniaDruh), CriteriaOperator.Parse("DefiniciaSkolenia=?", refreshPodlaDefinicie))
                Dim druhSkolenia As tDruhSkoleniaOsoba = Nothing
                For Each lcdsd As tCisDefSkoleniaDruh In druhySkoleniaCollection
                    NajdiVytvorDruhSkoleniaOsoba(lcdsd.DruhSkolenia, EditObjectOsvedcenieOsoba)
                Next
                lJeDruhSkolenia = True
            Else
                lJeDruhSkolenia = False
            End If
        Else
            lJeDruhSkolenia = False
        End If
        If refreshPodlaDefinicie.Skupiny IsNot Nothing Then
            If refreshPodlaDefinicie.Skupiny.Count > 0 Then
                Dim skupinySkoleniaCollection As New XPCollectionSun(Me.EditUnitOfWork, GetType(tCisDefSkoleniaSkupina), CriteriaOperator.Parse("DefiniciaSkolenia=?", refreshPodlaDefinicie))
                Dim skupinaSkolenia As tSkupinaOpravneniaOsoba = Nothing
                For Each lcdds As tCisDefSkoleniaSkupina In skupinySkoleniaCollection
                    NajdiVytvorSkupinuSkoleniaOsoba(lcdds, EditObjectOsvedcenieOsoba)
                Next
                lJeSkupinaSkolenia = True
            Else
                lJeSkupinaSkolenia = False
            End If
        Else
            lJeSkupinaSkolenia = False
        End If
        ' A tab is shown only when the definition has at least one row of that kind. For example,
        ' a definition with two training kinds and no groups shows the kinds tab and hides the
        ' groups tab.
        NastavGridPanely(lJeDruhSkolenia, lJeSkupinaSkolenia)

    End Sub

    ''' <summary>
    ''' Reacts to a change of the repeating training definition. It is ignored while nerobRefres is
    ''' set.
    ''' </summary>
    Private Sub BLookUpEditXnoOpakovaneSkolenie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoOpakovaneSkolenie.EditValueChanged
        If nerobRefres Then Exit Sub

        If DataSpolFun.MaHodnotu(BLookUpEditXnoOpakovaneSkolenie.EditValue) Then
            ' The record is changed and rebuilt only after the form has loaded. During loading,
            ' the bound value only adjusts the layout and dates.
            If Me.Loaded Then
                Me.EditObjectOsvedcenieOsoba.OpakovaneSkolenie = CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia)
                RefreshDruhSkupinaOsvedcenia(CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia))
            End If
            ' With a definition chosen, validity dates come from the training rows, so both date
            ' fields are locked and the exclude-from-plan checkbox is shown.
            BLayoutControlItemPlatnostOd.Enabled = False
            BLayoutControlItemPlatnostDo.Enabled = False
            BLayoutControlItemNezahrnatDoPlanuSkol.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


            For Each lDruhSkoleniaOsoba As tDruhSkoleniaOsoba In Me.EditObjectOsvedcenieOsoba.DruhySkoleniaOsoba
                ' After loading, every row overwrites both dates. Before loading, only empty
                ' fields are filled. With several rows, the values from the last row enumerated
                ' remain.
                If DataSpolFun.MaHodnotu(BDateEditPlatnostOd.EditValue) = False Or Me.Loaded Then
                    BDateEditPlatnostOd.EditValue = lDruhSkoleniaOsoba.DatumPoslednehoSkolenia
                    Me.EditObjectOsvedcenieOsoba.PlatnostOd = lDruhSkoleniaOsoba.DatumPoslednehoSkolenia
                End If
                If DataSpolFun.MaHodnotu(BDateEditPlatnostDo.EditValue) = False Or Me.Loaded Then
                    BDateEditPlatnostDo.EditValue = lDruhSkoleniaOsoba.DatumNasledujucehoSkolenia
                    Me.EditObjectOsvedcenieOsoba.PlatnostDo = lDruhSkoleniaOsoba.DatumNasledujucehoSkolenia
                End If
            Next
        Else
            ' Clearing the definition after load deletes all kind and group rows, unlocks the date
            ' fields and hides both tabs.
            If Me.Loaded Then
                EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.DruhySkoleniaOsoba)
                EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.Skupiny)
            End If
            BLayoutControlItemPlatnostOd.Enabled = True
            BLayoutControlItemPlatnostDo.Enabled = True

            BLayoutControlItemNezahrnatDoPlanuSkol.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            NastavGridPanely(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Nastavi viditelnost oboch gridpanelov
    ''' </summary>
    ''' <param name="lViditelnostDruhy"></param>
    ''' <param name="lViditelnostSkupiny"></param>
    ''' <remarks></remarks>
    Private Sub NastavGridPanely(lViditelnostDruhy As Boolean, lViditelnostSkupiny As Boolean)
        ' Both the custom Visibility and the XtraTab PageVisible are set, so the page is hidden in
        ' both senses. The training kinds tab is selected when shown, otherwise the attachments
        ' tab.
        Me.BXtraTabPageDruhySkolenia.Visibility = lViditelnostDruhy
        Me.BXtraTabPageDruhySkolenia.PageVisible = lViditelnostDruhy
        Me.BXtraTabPageSkupiny.Visibility = lViditelnostSkupiny
        Me.BXtraTabPageSkupiny.PageVisible = lViditelnostSkupiny
        If lViditelnostDruhy Then
            CType(Me.BXtraTabControl1, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(Me.BXtraTabPageDruhySkolenia, DevExpress.XtraTab.XtraTabPage)
        Else
            CType(Me.BXtraTabControl1, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(Me.BXtraTabPagePrilohy, DevExpress.XtraTab.XtraTabPage)
        End If
    End Sub

    ''' <summary>
    ''' Returns the last training date plus the Interval in months from the matching definition-kind
    ''' row. For example, with Interval 24 the result is two years after the last training.
    ''' AddMonths clamps the day, so January 31 plus one month gives the last day of February.
    ''' </summary>
    Public Function ZistiDatumNasledujucehoSkolenia(ByVal lDruhSkoleniaOsoba As tDruhSkoleniaOsoba) As Date
        Dim datum As Date = Nothing
        ' With no last training date the result is Nothing, meaning Date.MinValue. The row's
        ' OsvedcenieOsoba must be set, because its OpakovaneSkolenie is read without a check.
        If lDruhSkoleniaOsoba.DatumPoslednehoSkolenia <> Nothing Then
            datum = lDruhSkoleniaOsoba.DatumPoslednehoSkolenia
            Dim interval As Integer
            Dim lCisDefiniciaSkolenia As tCisDefiniciaSkolenia
            Dim lCisDefiniciaSkoleniaDruh As tCisDefSkoleniaDruh
            Dim lDruhSkolenia As tDruhSkolenia
            lDruhSkolenia = lDruhSkoleniaOsoba.DruhSkolenia
            lCisDefiniciaSkolenia = lDruhSkoleniaOsoba.OsvedcenieOsoba.OpakovaneSkolenie
            If lCisDefiniciaSkolenia IsNot Nothing AndAlso lDruhSkolenia IsNot Nothing Then
                ' Only kinds whose NeuvadzatDatNaslSkol is 0 get an interval. If no row matches,
                ' or the definition or kind is missing, the last training date is returned
                ' unchanged.
                lCisDefiniciaSkoleniaDruh = EditUnitOfWork.FindObject(Of
                    tCisDefSkoleniaDruh)(CriteriaOperator.Parse(
                                         "DefiniciaSkolenia = ? And " &
                                         "DruhSkolenia = ? And " &
                                         "DruhSkolenia.NeuvadzatDatNaslSkol = 0",
                                         lCisDefiniciaSkolenia, lDruhSkolenia))

                If lCisDefiniciaSkoleniaDruh IsNot Nothing Then
                    interval = lCisDefiniciaSkoleniaDruh.Interval
                    datum = datum.AddMonths(interval)
                End If

            End If
        End If
        Return datum
    End Function

    ''' <summary>
    ''' Delegates layout upgrades to the base form's LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Handles Validated, not EditValueChanged. After load, when both PlatnostOd and a definition
    ''' are set, the date is copied into DatumPoslednehoSkolenia of the link row. The next training
    ''' date is not recalculated here.
    ''' </summary>
    Private Sub BDateEditPlatnostOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditPlatnostOd.Validated
        If Not Loaded Then Exit Sub
        If DataSpolFun.MaHodnotu(BDateEditPlatnostOd.EditValue) Then
            If DataSpolFun.MaHodnotu(BLookUpEditXnoOpakovaneSkolenie.EditValue) Then
                ' FindObject returns a single definition-kind row. For a definition with several
                ' kinds, only the link row for that one kind is updated. A definition with no
                ' kinds ends the handler.
                Dim cisDefSkolDruh As tCisDefSkoleniaDruh = EditUnitOfWork.FindObject(Of tCisDefSkoleniaDruh)(
                    CriteriaOperator.Parse("DefiniciaSkolenia=?", CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia)))
                If cisDefSkolDruh Is Nothing Then Exit Sub
                Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = EditUnitOfWork.FindObject(Of tDruhSkoleniaOsoba)(
                       CriteriaOperator.Parse("DruhSkolenia=? And OsvedcenieOsoba=?", cisDefSkolDruh.DruhSkolenia, EditObjectOsvedcenieOsoba))
                If druhSkoleniaOsoba IsNot Nothing Then
                    If druhSkoleniaOsoba.DatumPoslednehoSkolenia <> CType(BDateEditPlatnostOd.EditValue, Date) Then
                        druhSkoleniaOsoba.DatumPoslednehoSkolenia = CType(BDateEditPlatnostOd.EditValue, Date)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of the PlatnostOd handler, also on Validated. It copies PlatnostDo into
    ''' DatumNasledujucehoSkolenia of the link row for the first kind found for the chosen
    ''' definition, and only when the value differs.
    ''' </summary>
    Private Sub BDateEditPlatnostDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditPlatnostDo.Validated
        If Not Loaded Then Exit Sub
        If DataSpolFun.MaHodnotu(BDateEditPlatnostDo.EditValue) Then
            If DataSpolFun.MaHodnotu(BLookUpEditXnoOpakovaneSkolenie.EditValue) Then
                Dim cisDefSkolDruh As tCisDefSkoleniaDruh = EditUnitOfWork.FindObject(Of tCisDefSkoleniaDruh)(
                    CriteriaOperator.Parse("DefiniciaSkolenia=?", CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia)))
                If cisDefSkolDruh Is Nothing Then Exit Sub
                Dim druhSkoleniaOsoba As tDruhSkoleniaOsoba = EditUnitOfWork.FindObject(Of tDruhSkoleniaOsoba)(
                       CriteriaOperator.Parse("DruhSkolenia=? And OsvedcenieOsoba=?", cisDefSkolDruh.DruhSkolenia, EditObjectOsvedcenieOsoba))
                If druhSkoleniaOsoba IsNot Nothing Then
                    If druhSkoleniaOsoba.DatumNasledujucehoSkolenia <> CType(BDateEditPlatnostDo.EditValue, Date) Then
                        druhSkoleniaOsoba.DatumNasledujucehoSkolenia = CType(BDateEditPlatnostDo.EditValue, Date)
                    End If
                End If
            End If
        End If
    End Sub

End Class
