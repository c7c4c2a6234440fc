' Prepares and prints CRM reports for the print form, choosing every step from the numeric index
' of the selected tree node (oTlacakTree.ParentIndex). Tlac drives the flow. Once the base class
' agrees, it calls PripravMainKolekciu, which fills MainCollection, and only then calls
' PripravReport with the report name for that index. PripravMainKolekciu fills the collection
' either from the single record picked in BGridLookUpEditZaznam or, when JeToMojPanel is true,
' from queries and helper builders. UpravDataSource can pass rpt_Nosice a category-specific name
' once the report exists. State is shared through inherited members (Uow, MainCollection,
' TypCollection, rpt, parentTlacakParam) and the captured panel, so the index lists in
' ChcemPridatVlastne, Tlac and PripravMainKolekciu must be kept in step.
Option Compare Text
Option Explicit On

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports System.Linq
Imports System.IO

''' <summary>
''' Print form specialised for CRM records; adds report selection, data preparation and signing on
''' top of the TlacakEcoSun base.
''' </summary>
Public Class TlacakCrm1
    Inherits TlacakEcoSun

#Region "Premenne na otvorenie formularov"
    ' ID pre gemo parametre
    Private Const indexTlacInstalacnehoProtokolu As Integer = 8510
    Private Const indexTlacOdinstalacnehoProtokolu As Integer = 8511
    Private Const indexTlacKalendarPoZodpovednych As Integer = 8606

#End Region
    'aktualny datum pre prehlad 
    Public lAktualnyDatum As Date = Today
    'Panel, na ktorom tlacak pracuje. Dôvod tejto premennej je, že v prípade, že je obrazovka na F1, je na panele iný než FocusedRow, a slúži to na lúšteniu (napr. pripadu pre tlač servisnej z
    Private uPanelGrid As uPanelGrid
    ''' <summary>
    ''' Designer constructor; it leaves Uow and uPanelGrid unset, so printing needs the
    ''' parameterised constructor.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Vložte akýkoľvek inicializačný kód za volanie InitializeComponent().

    End Sub

    ''' <summary>
    ''' Passes the parameters to the base, then switches the form to report printing and captures
    ''' the calling panel for later row selection.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Vložte akýkoľvek inicializačný kód za volanie InitializeComponent().
        Me.TypTlacenia = eTypTlaceniaTlacak.Report
        ' Every query, FindObject call and helper print object in this class goes through this one
        ' unit of work, so all collected objects share one session.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        ' Taken from the parameters rather than from the base, so row selection reflects the panel
        ' that opened the print form.
        uPanelGrid = lParamParEcoSun.Panel
    End Sub

#Region "Pridanie zapnutých vlastných repxov"

    ''' <summary>
    ''' Registers a user-defined layout name for the current node, but only when the tree item is in
    ''' the MaVlastne state. Each registered name matches the report name Tlac uses for the same
    ''' index, which lets a custom layout replace the built-in one.
    ''' </summary>
    Overrides Sub ChcemPridatVlastne()
        If Me.oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case Is = 8501 'report tlač opisu protokolu projektu
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_OpisProjekt")
                Case Is = 8502 'report tlač pracovného listu
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_PracovnyList")
                Case Is = 8505 ' report tlač servisnej zakazky
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_ServisnaZakazka")
                Case Is = 8506 ' report tlač reklamačného protokolu
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_ReklamacnyProtokol")
                Case Is = 8508 ' report tlač servisného protokolu
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_ServisnyProtokol")
                Case Is = 8509 ' report tlač montážneho listu
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_MontaznyList")
                Case Is = 8801
                    MyBase.PridajVlastne(Me.oTlacakTree, "rptVykazPrace")
                Case Is = 8802
                    MyBase.PridajVlastne(Me.oTlacakTree, "rptVykazPraceOrganizacie")
                Case Is = 8803
                    MyBase.PridajVlastne(Me.oTlacakTree, "rptVykazPraceVozidla")
                Case Is = 8804
                    MyBase.PridajVlastne(Me.oTlacakTree, "rptVykazPraceFaktury")
                Case Is = indexTlacInstalacnehoProtokolu
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_InstalacnyProtokol")
                Case Is = indexTlacOdinstalacnehoProtokolu
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_OdinstalacnyProtokol")
                Case Is = indexTlacKalendarPoZodpovednych
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_KalendarPoZodpovednych")
                Case Is = 8512
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_ServisZakazkovyList")

                Case Is = 8513
                    MyBase.PridajVlastne(Me.oTlacakTree, "rpt_ServisOdovzdavaciProtokol")
                ' Indices 8503, 8504 and 8507 deliberately register nothing, like any index not
                ' listed, so their reports always use the default layout.
                Case Is = 8503

                Case Is = 8504

                Case Is = 8507

            End Select
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Builds the report parameters, prepares the main collection and then opens the report chosen
    ''' by ParentIndex. The return value is always True, even when the base check or data
    ''' preparation fails, so callers cannot tell from it whether anything was printed.
    ''' </summary>
    Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' The helper is created with only the preview button, so every report opened here offers a
        ' preview.
        Dim oReportHelper = New ReportHelperEcoSun(Me, New eIDTlacitka() {eIDTlacitka.TlacNahlad})
        ' Stored in the inherited tempDirectory before the base Tlac runs, so later steps can use
        ' it.
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Temp, EnumDefDir.eTempEmail)

        Dim lnew_ReportParObj As New ReportParObjEcoSun
        ' idTlace and RozlozenieReportu tie the report to the node index and to any custom layout
        ' registered in ChcemPridatVlastne.
        lnew_ReportParObj.idTlace = oTlacakTree.ParentIndex
        lnew_ReportParObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        lnew_ReportParObj.ParamTagRep = Nothing
        ' The null-conditional chains let printing start without parent parameters. The PDF path
        ' and file name then stay Nothing, and CType(Nothing, Boolean) yields False for the export
        ' flag.
        lnew_ReportParObj.CestaPreGenerovaniePDF = Me.parentTlacakParam?.oParamPreTlacak?.CestaPreGenerovaniePDF
        lnew_ReportParObj.NeotvaratExportTlace = CType(Me.parentTlacakParam?.NeotvaratExportTlace, Boolean)
        lnew_ReportParObj.NazovSuboru = Me.parentTlacakParam?.oParamPreTlacak?.NazovSuboru
        If parentTlacakParam IsNot Nothing Then
            ' Repeats the export flag for the non-null case with CBool, so the value matches the
            ' parent parameters whenever they exist.
            lnew_ReportParObj.NeotvaratExportTlace = CBool(Me.parentTlacakParam.NeotvaratExportTlace)
        End If

        'Priprava hlavneho datasource
        If MyBase.Tlac(odkial, cotlacim) Then
            ' PripravMainKolekciu must succeed before any report is opened, because PripravReport
            ' reads the MainCollection it builds. It also updates lAktualnyDatum for 8901 before
            ' the header text below uses it.
            If PripravMainKolekciu(odkial) = True Then
                ' Each case pairs an index with a fixed report name. Any index not listed prepares
                ' the data but opens nothing.
                Select Case oTlacakTree.ParentIndex
                    Case Is = 8101 'Opis Organizacie
                        PripravReport("rpt_OpisOrganizacia", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8201 ' Vytazenost obrazovek
                        PripravReport("rptVytazenostObrazoviek", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8202 ' Vytazenost obrazovek podla datumu
                        PripravReport("rptVytazenostObrazoviekPodlaDatumu", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8301 ' Forma postovy harok 
                        PripravReport("rpt_PostovyHarok", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8302 ' Forma registraturny dennik
                        PripravReport("rpt_RegistraturnyDennikOrg", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8401 ' Postmailing
                        PripravReport("rptAdresneStitkyZwf3658", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8501 ' Protokol
                        PripravReport("rpt_OpisProjekt", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8502 ' Pracovny list
                        PripravReport("rpt_PracovnyList", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8503 ' Odovzdavaci protokol
                        PripravReport("rpt_OdovzdavaciProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8505 ' Servisna zakazka
                        PripravReport("rpt_ServisnaZakazka", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8506 ' Reklamacny protokol
                        PripravReport("rpt_ReklamacnyProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8507 ' Nosice
                        PripravReport("rpt_Nosice", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8508 ' Servisny protokol
                        PripravReport("rpt_ServisnyProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8509 ' Montazny list
                        PripravReport("rpt_MontaznyList", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = indexTlacInstalacnehoProtokolu ' Instalacny protokol
                        PripravReport("rpt_InstalacnyProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = indexTlacOdinstalacnehoProtokolu ' Odinstalacny protokol
                        PripravReport("rpt_OdinstalacnyProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8512 ' Servis zakazkovy list
                        PripravReport("rpt_ServisZakazkovyList", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8513 ' Servis odovzdavaci protokol
                        PripravReport("rpt_ServisOdovzdavaciProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8601 ' Uloha
                        PripravReport("rpt_OpisUloha", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8602 ' Zoznam uloh
                        PripravReport("rpt_ZoznamUloh", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8603 ' Zoznam uloh a aktivity
                        PripravReport("rpt_ZoznamUlohAktivity", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8604 ' Nortaria - servisna zakazka
                        PripravReport("rpt_NortariaSZ", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8605 ' Tlac uloh z gridu
                        PripravReport("rpt_Grid_tUloha", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = indexTlacKalendarPoZodpovednych ' Kalendar po zodpovednych
                        PripravReport("rpt_KalendarPoZodpovednych", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8701 ' Tlac stitku do flexi krabice zarizeni vyrobca 1
                        PripravReport("rptStitokCRMZariadenia38_x_25", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8702 ' Tlac stitkov do krabic zariadeni
                        PripravReport("rptStitokCRMZariadeniaA4", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8801 ' tlac vykazov prace na servise - podla zamestnancov
                        PripravReport("rptVykazPrace", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8802 ' tlac vykazov prace na servise - podla organizacii
                        PripravReport("rptVykazPraceOrganizacie", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8803 ' tlac vykazov prace na servise - podla vozidiel
                        PripravReport("rptVykazPraceVozidla", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8804 ' tlac vykazov prace pre fakturaciu
                        PripravReport("rptVykazPraceFaktury", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8901 'Tlac prehľadu výjazdov na Bytové domy 
                        ' CDate of an empty editor gives Date.MinValue, so an unset editor keeps
                        ' the earlier lAktualnyDatum.
                        If CDate(BDateEditKDatumu.EditValue) <> Date.MinValue Then lAktualnyDatum = CDate(BDateEditKDatumu.EditValue)

                        ' The cases that set titles or descriptions dereference parentTlacakParam
                        ' without a null check, so they need parent parameters to be present.
                        parentTlacakParam.objtParametreReport.NadpisHlavny = "Podklady pre fakturáciu bytových domov za prekročené výjazdy"
                        Dim sAktUplynulyKvartal As String
                        ' Names the quarter before the reference month. October to December give
                        ' "3 / " plus that year and July to September give "2 / ". January and
                        ' February give "4 / " plus the previous year, and March to June fall to
                        ' the Else branch with "1 / ". PripravMainKolekciu uses the same ranges
                        ' for the data, so both must change together.
                        Select Case Month(lAktualnyDatum)
                            Case Is > 9
                                sAktUplynulyKvartal = "3 / " & Year(lAktualnyDatum).ToString
                            Case Is > 6
                                sAktUplynulyKvartal = "2 / " & Year(lAktualnyDatum).ToString
                            Case Is < 3
                                sAktUplynulyKvartal = "4 / " & (Year(lAktualnyDatum) - 1).ToString
                            Case Else
                                sAktUplynulyKvartal = "1 / " & Year(lAktualnyDatum).ToString
                        End Select
                        parentTlacakParam.objtParametreReport.Popis = "za obdobie " & sAktUplynulyKvartal

                        PripravReport("rptPrehladVyjazdovUctovnik", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 8902 ' Tlac rocneho prehľadu výjazdov na Bytové domy 
                        parentTlacakParam.objtParametreReport.NadpisHlavny = "Ročný prehľad výjazdov za uplynulý rok"
                        ' The yearly overview always describes the year before lAktualnyDatum.
                        ' This case does not read the date editor, so it uses Today or a value
                        ' left by an earlier 8901 run.
                        parentTlacakParam.objtParametreReport.Popis = "za rok " & (Year(lAktualnyDatum) - 1).ToString
                        PripravReport("rptRocnyPrehladVyjazdov", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 9001 ' Export PDF príloh
                        ' Unlike the other cases, this one passes oTlacakTree.Index rather than
                        ' ParentIndex and opens a PDF preview instead of a report.
                        VytlacPDFPrilohy(odkial, oTlacakTree.Index)
                    Case Is = 9201 ' tlac denneho planu prac
                        parentTlacakParam.objtParametreReport.Popis = "Denný plán prác"
                        Me.PripravReport("rptDennyPlanVykaz", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)

                    Case Is = 9301 'tlač návrhu zmluvy
                        parentTlacakParam.objtParametreReport.Popis = "Zmluva o prenájme zariadenia"
                        Me.PripravReport("rptNavrhZmluvy", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case Is = 9302 ' tlač Servisnej Zmluvy
                        parentTlacakParam.objtParametreReport.Popis = "Servisná zmluva"
                        Me.PripravReport("rptZmluvy", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    ' Plain Case 9501 and Case 9401 match the same way as the Case Is = forms used
                    ' elsewhere.
                    Case 9501 ' tlač dodatku zmluvy
                        parentTlacakParam.objtParametreReport.Popis = "Dodatok k zmluve"
                        Me.PripravReport("rpt_Dodatok_k_zmluve", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                    Case 9401 ' tlač žiadanky
                        parentTlacakParam.objtParametreReport.Popis = "Žiadanka"
                        Me.PripravReport("rptZiadanka", oTlacakTree.NodeNazov, Nothing, Nothing, lnew_ReportParObj, oReportHelper, False)
                End Select
            End If
        End If

        ' Fixed result; failures are reported to the user only through messages in the called
        ' methods.
        Return True
    End Function

    ''' <summary>
    ''' Lets the base adjust the data source first, then may switch the rpt_Nosice layout to one
    ''' specific to the first record's category.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()
        ' Runs only with AldeRix set and a report created.
        If CType(oAplikaciaWin.AplikaciaDataEcoSun.SpolocneAppDataEcoSun, SpolocneAppDataEcoSun).AldeRix AndAlso rpt IsNot Nothing Then
            Select Case rpt.MenoReportu
                Case "rpt_Nosice"
                    ' Every check, from collection type to non-empty count to the first element
                    ' being a tPripad, must hold; otherwise the report keeps its default name.
                    ' Only the first record decides the category.
                    If TypeOf rpt.DataSource Is XPCollectionSun Then
                        If CType(rpt.DataSource, XPCollectionSun).Count > 0 Then
                            If TypeOf CType(rpt.DataSource, XPCollectionSun)(0) Is tPripad Then
                                Dim ofuPripad As tPripad = CType(CType(rpt.DataSource, XPCollectionSun)(0), tPripad)
                                If ofuPripad?.Kategoria IsNot Nothing Then
                                    ' The copy name is the report name plus an underscore and the
                                    ' category Kod. For example, Kod "A" gives "rpt_Nosice_A".
                                    rpt.VyrobKopiuReportu($"{rpt.MenoReportu}_{ofuPripad.Kategoria.Kod}")
                                End If
                            End If
                        End If
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Builds MainCollection for the current node. With a foreign panel, it filters the chosen type
    ''' to the single record from BGridLookUpEditZaznam. With its own panel, it runs index-specific
    ''' queries. When the base preparation fails, it returns True without building anything here.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean

        Dim Vysledok As Boolean = MyBase.PripravMainKolekciu(odkial)
        If Vysledok Then
            ' For a foreign panel, the calendar report is the one exception that ignores the
            ' record editor and builds its own data.
            If Me.JeToMojPanel() = False Then
                If oTlacakTree.ParentIndex = indexTlacKalendarPoZodpovednych Then
                    PripravKolekciuKalendarPoZodpovednych()
                Else

                    ' An empty editor leaves Vysledok True and MainCollection as the base left it.
                    ' Validator normally stops this case earlier by demanding a record.
                    If BGridLookUpEditZaznam.EditValue IsNot Nothing Then
                        Dim OPomObjekt As XPObjectObneDor = CType(BGridLookUpEditZaznam.EditValue, XPObjectObneDor)
                        If OPomObjekt IsNot Nothing Then

                            Dim strFiltr As CriteriaOperator
                            ' Parameterised Oid filter, so the collection below holds at most the
                            ' one selected record of TypCollection.
                            strFiltr = CriteriaOperator.Parse("Oid = ?", OPomObjekt.Oid)
                            ' An index missing from this list leaves TypCollection at its previous
                            ' value, so the Oid filter then runs against whatever type was set
                            ' before.
                            Select Case oTlacakTree.ParentIndex
                                Case Is = 8101 'Opis Organizacie
                                    TypCollection = GetType(tOrganizacia)
                                Case Is = 8201 ' Vytazenost obrazovky
                                    TypCollection = GetType(tVytazenieObrazovky)
                                Case Is = 8202 ' Vytazenost obrazovky podla datumu
                                    TypCollection = GetType(tVytazenieObrazovky)
                                Case Is = 8301 ' Forma postovy harok 
                                    TypCollection = GetType(tPosta)
                                Case Is = 8302 ' Forma registraturny dennik 
                                    TypCollection = GetType(tPosta)
                                Case Is = 8401 ' Postmailing
                                    TypCollection = GetType(tPostMailing)
                                Case Is = 8501, 8502, 8503, 8507 ' Protokol, pracovny list, odovzdavaci list, nosice
                                    TypCollection = GetType(tPripad)
                                Case Is = 8601, 8602, 8603, 8604, 8605, 8606 'Uloha,zoznam uloh, uloha aktivity, servisna zakazka
                                    TypCollection = GetType(tUloha)
                                Case Is = 8701, 8702 ' Tlac stitkov
                                    TypCollection = GetType(tZariadenie)
                                Case Is = 8801, 8802, 8803, 8804 'servis vykaz prace
                                    TypCollection = GetType(tPraca)
                                Case Is = 9201 'tlac denneho planu prac
                                    TypCollection = GetType(tDennyPlan)
                                Case Is = 9301, 9302
                                    TypCollection = GetType(tZmluvaNavrh)
                                Case Is = 9501
                                    TypCollection = GetType(tZmluva)

                                Case Is = 9401
                                    TypCollection = GetType(tZiadanka)
                            End Select

                            'Asi by bolo vhodnejsie nastavovat kolekciu vsade, ale zatial to zostava takto.
                            MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, strFiltr)
                        Else
                            ' Signals failure when the editor value casts to Nothing, which stops
                            ' Tlac before any report is opened.
                            Vysledok = False
                        End If
                    End If
                End If
            Else
                ' Own-panel branch: each case sets TypCollection and fills MainCollection itself.
                ' Indices without a case keep the base collection, and the result is True in every
                ' case.
                Select Case oTlacakTree.ParentIndex
                    Case 8901
                        Dim lkvartal As Integer
                        Dim lJeZMinulehoRoku As Boolean = False

                        ' Same month ranges as the header text in Tlac. Only here, January and
                        ' February set lJeZMinulehoRoku, so the data query looks at the previous
                        ' year's fourth quarter.
                        If CDate(BDateEditKDatumu.EditValue) <> Date.MinValue Then lAktualnyDatum = CDate(BDateEditKDatumu.EditValue)
                        Select Case Month(lAktualnyDatum)
                            Case Is > 9
                                lkvartal = 3
                            Case Is > 6
                                lkvartal = 2
                            Case Is < 3
                                lkvartal = 4
                                lJeZMinulehoRoku = True
                            Case Else
                                lkvartal = 1
                        End Select

                        TypCollection = GetType(tPraca)
                        ' The collection is created empty (False) and filled only by the query in
                        ' VypocetPrehladuVyjazdovUplynulyKvartal.
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                        Dim lZoznamBytovychDomov As New List(Of String)
                        ' The building list comes from the checked items of
                        ' BCheckedComboBoxEditBytoveDomy, or from all items when none are checked.
                        lZoznamBytovychDomov = DajZoznamBytovychDomov()

                        VypocetPrehladuVyjazdovUplynulyKvartal(lZoznamBytovychDomov, lkvartal, lJeZMinulehoRoku)

                    Case 8902
                        TypCollection = GetType(tPraca)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                        Dim lZoznamBytovychDomov As New List(Of String)
                        lZoznamBytovychDomov = DajZoznamBytovychDomov()

                        VypocetPrehladuVyjazdovUplynulyRok(lZoznamBytovychDomov)
                    Case 9201
                        ' Defaults to the current day when the date editor is empty.
                        Dim lDenPrac As Date = Now.Date
                        If CDate(BDateEditKDatumu.EditValue) <> Date.MinValue Then lDenPrac = CDate(BDateEditKDatumu.EditValue)
                        TypCollection = GetType(tDennyPlan)

                        ' GetDate drops the time part of Datum, so all plans on the chosen day
                        ' match whatever their time. NameOf keeps the filter in step if the
                        ' property is renamed.
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, CriteriaOperator.Parse($"GetDate({NameOf(tDennyPlan.Datum)}) = ?", lDenPrac))
                    Case 9301, 9302
                        TypCollection = GetType(tZmluvaNavrh)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                    Case 9501
                        TypCollection = GetType(tZmluva)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)

                    Case 9401
                        TypCollection = GetType(tZiadanka)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                    Case 8506 'Tlac reklamacneho protokolu zo zaznamami v gride
                        TypCollection = GetType(tPripad)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                        ' All tPripad records are queried and then narrowed by the selection mode
                        ' before being copied into the collection.
                        Dim lQuery = New XPQuery(Of tPripad)(Uow)

                        Dim lQueryOut = From k In lQuery

                        ' Any mode other than the three handled in DajZaznamyPodlaVyberu returns
                        ' the query unfiltered, which prints every tPripad.
                        lQueryOut = DajZaznamyPodlaVyberu(SposobVyberuZaznamov.EditValue, lQueryOut)
                        Dim Lista_Reklamacii = lQueryOut.ToList
                        Call MainCollection.AddRange(Lista_Reklamacii)
                    Case 8606 'tlac kalendara po zodpovednych
                        PripravKolekciuKalendarPoZodpovednych()
                    Case Is = 8513
                        PripravKolekciuTlacakPripadVE()
                End Select
                ' The own-panel branch always reports success, even when the built collection is
                ' empty.
                Vysledok = True
            End If
        Else
            ' When the base preparation fails, this still returns True, and Tlac goes on to open
            ' the report.
            Vysledok = True
        End If
        Return Vysledok
    End Function

    ''' <summary>
    ''' Narrows a tPripad query by the grid mode in editValue: selected or focused rows, rows with
    ''' OznacX equal to "X", or rows whose OznacVx contains the current user's Id. Any other value
    ''' returns the query unchanged.
    ''' </summary>
    Private Function DajZaznamyPodlaVyberu(editValue As Object, zaznamy As IQueryable(Of tPripad)) As IQueryable(Of tPripad)
        Select Case CType(editValue, eAkeZaznamyGridu)
            Case eAkeZaznamyGridu.OznaceneRiadky
                ' Needs uPanelGrid. Cast(Of tPripad) throws InvalidCastException if any selected
                ' row holds another type.
                Dim ozn = uPanelGrid.GetSelectedOrFocusedRows().Select(Function(row) uPanelGrid.GridView.GetRow(row)).ToList()
                Dim oids = ozn.Cast(Of tPripad).Select(Function(k) k.Oid)
                ' The Oid list is applied inside the query, so only the chosen records are loaded.
                zaznamy = zaznamy.Where(Function(f) oids.Contains(f.Oid))
            Case eAkeZaznamyGridu.VsetkyUloh
                zaznamy = zaznamy.Where(Function(f) f.OznacX = "X")
            Case eAkeZaznamyGridu.VsetkyVynechanePriznakom
                ' The null check runs first, so records with no OznacVx never match.
                Dim lOznacVx = Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id
                zaznamy = zaznamy.Where(Function(f) (f.OznacVx IsNot Nothing AndAlso f.OznacVx.Contains(lOznacVx)))
        End Select
        Return zaznamy
    End Function

    ''' <summary>
    ''' Adds to MainCollection the tPraca records of the given quarter and year flag whose
    ''' organisation has TypPartnera 1 and a name in the building list, sorted by that name.
    ''' </summary>
    Public Sub VypocetPrehladuVyjazdovUplynulyKvartal(lZoznamBytovychDomov As List(Of String), lUplynulyKvartal As Integer, lJeZMinulehoRoku As Boolean)
        Dim LZakazka As tPraca = Nothing

        ' Only the name and Oid are projected. Each record is then loaded by Oid in the loop, so
        ' the added objects belong to Uow and arrive in name order.
        Dim lPrehl = From a In New XPQuery(Of tPraca)(Uow)
                     Where a.Kvartal = lUplynulyKvartal AndAlso a.JeZMinulehoRoku = lJeZMinulehoRoku AndAlso a.Organizacia.TypPartnera = 1 AndAlso lZoznamBytovychDomov.Contains(a.Organizacia.Nazov)
                     Order By a.Organizacia.Nazov
                     Select New With {a.Organizacia.Nazov, a.Oid}
        ' ToList runs the query once before the loop. An empty building list matches nothing and
        ' leaves MainCollection empty.
        For Each vPraca In lPrehl.ToList
            LZakazka = Uow.FindObject(Of tPraca)(CriteriaOperator.Parse("Oid = ?", vPraca.Oid))
            Call MainCollection.Add(LZakazka)
        Next

    End Sub

    ''' <summary>
    ''' Same as the quarterly variant but with no quarter or year filter, so every matching tPraca
    ''' of the listed buildings is added.
    ''' </summary>
    Public Sub VypocetPrehladuVyjazdovUplynulyRok(lZoznamBytovychDomov As List(Of String))
        Dim LZakazka As tPraca = Nothing

        Dim lPrehl = From a In New XPQuery(Of tPraca)(Uow)
                     Where a.Organizacia.TypPartnera = 1 AndAlso lZoznamBytovychDomov.Contains(a.Organizacia.Nazov)
                     Order By a.Organizacia.Nazov
                     Select New With {a.Organizacia.Nazov, a.Oid}
        For Each vPraca In lPrehl.ToList
            LZakazka = Uow.FindObject(Of tPraca)(CriteriaOperator.Parse("Oid = ?", vPraca.Oid))
            Call MainCollection.Add(LZakazka)
        Next

    End Sub

    ''' <summary>
    ''' Returns the values of the checked building items, or of every item when nothing is checked.
    ''' Empty values are skipped in both cases.
    ''' </summary>
    Private Function DajZoznamBytovychDomov() As List(Of String)
        Dim vystup As New List(Of String)
        Dim vPolozka As String
        For Each item In BCheckedComboBoxEditBytoveDomy.Properties.Items
            ' Or evaluates both sides. Converting CheckState to Boolean treats both Checked and
            ' Indeterminate as True, and only Unchecked as False.
            If CType(item.CheckState, Boolean) = True Or BCheckedComboBoxEditBytoveDomy.Properties.GetItems.GetCheckedValues.Count = 0 Then
                vPolozka = item.Value.ToString
                If Not String.IsNullOrEmpty(vPolozka) Then vystup.Add(vPolozka)
            End If
        Next
        Return vystup
    End Function

    ''' <summary>
    ''' With a foreign panel, printing needs a record in BGridLookUpEditZaznam. With its own panel,
    ''' no record is required.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If JeToMojPanel() = False Then
            If DataSpolFun.MaHodnotu(BGridLookUpEditZaznam.EditValue) = False Then
                Info.Vystraha("Vyberte záznam")
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Gathers the .pdf attachments of the marked tWfs records and shows them in a PDF preview
    ''' dialog. It warns instead when nothing is marked or no PDF attachment exists.
    ''' </summary>
    Private Sub VytlacPDFPrilohy(in_Odkial As eGroupNastavenieTlace, in_TlacakIndex As Integer)
        Dim lColPriloh As XPCollectionSun = Nothing
        Dim lQueryPri As XPQuery(Of tPriloha) = Nothing

        ' Created empty (False), so it holds only the attachments added in the loop.
        lColPriloh = New XPCollectionSun(Uow, GetType(tPriloha), False)
        lQueryPri = New XPQuery(Of tPriloha)(Uow)
        Dim lKolekciaOznacenych As XPCollectionSun = TlacakObjektCrm.PripravKolekciuOznacenychZaznamov(Uow, Me.oTlacakParametreEcoSun, Me.oTlacakTree)
        If lKolekciaOznacenych.Count > 0 Then
            ' The typed loop variable requires every marked record to be a tWfs; any other type
            ' throws.
            For Each lWfsOznac As tWfs In lKolekciaOznacenych
                ' One query per marked record. The extension must equal ".pdf" exactly as stored.
                Dim li = From pril In lQueryPri
                         Where pril.Wfs.Oid = lWfsOznac.Oid AndAlso pril.Pripona = ".pdf"
                         Select pril
                For Each ObjPri In li
                    Call lColPriloh.Add(ObjPri)
                Next
            Next
            ' The collection is never Nothing here, so the count decides between the preview and
            ' the warning.
            If Not IsNothing(lColPriloh) AndAlso lColPriloh.Count > 0 Then
                Dim lPdfPreview As New PdfPreview(CType(Me.oAplikaciaWin, AplikaciaWin), lColPriloh, Nothing)
                lPdfPreview.ShowDialog()
            Else
                Info.Vystraha("V označených dokladoch neexistuje žiadna PDF príloha !")
            End If
        Else
            Info.Vystraha("Nebol označený žiadny doklad !")
        End If
    End Sub

    ''' <summary>
    ''' Builds one tTlacakKalendarPoZodpovednych object holding a per-day, per-responsible list of
    ''' calendar tasks and a per-week list. It is the only item in MainCollection.
    ''' </summary>
    Private Sub PripravKolekciuKalendarPoZodpovednych()
        Dim lKalendarSchodzky As frmKalendarSchodzky
        Dim uPanelKalendar As uPanelKalendarEcoSun
        Dim lZoznamUloh As List(Of tUloha)
        Dim lDatumOd As DateTime
        Dim lDatumDo As DateTime
        Dim lFilterTextDatumOdDo As String
        Dim lOfuKalendarPoZodp As tTlacakKalendarPoZodpovednych
        Dim lKalendar As Object

        Dim lListaVybranychZodpovednych As List(Of Guid)

        TypCollection = GetType(tTlacakKalendarPoZodpovednych)
        ' Empty collection (False); the single summary object is added at the end.
        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
        ' Starts from the responsibles checked in the print form. The open calendar can replace
        ' this list below.
        lListaVybranychZodpovednych = BCheckedComboBoxEditZodpovedni.GetCheckedValues(False, True, False).Cast(Of Guid).ToList

        If BCheckEditZodpovednychZKalendara.Checked OrElse BCheckEditDatumZKalendara.Checked Then
            ' Takes the first open frmKalendarSchodzky, if any, from the application's open forms.
            lKalendar = (From f In System.Windows.Forms.Application.OpenForms.Cast(Of Object) Where TypeOf f Is frmKalendarSchodzky).FirstOrDefault
            If lKalendar Is Nothing Then
                ' The warning does not stop the method; it continues with the form's own
                ' responsibles and date editors.
                Info.Zakaz("Údaje z kalendára nenájdené - záložka kalendára nie je načítaná (nebola otvorená)")
            Else

                lKalendarSchodzky = CType(lKalendar, frmKalendarSchodzky)
                uPanelKalendar = lKalendarSchodzky.UPanelKalendar1

                If BCheckEditDatumZKalendara.Checked Then
                    ' nastavenie datumov podla aktualneho kalendara
                    Dim lTimeInterval As TimeInterval
                    ' Copies the scheduler's visible range into the date editors. The range is
                    ' read again from those editors below, so the editors and the printed range
                    ' always agree.
                    lTimeInterval = uPanelKalendar.BSchedulerControl1.ActiveView.GetVisibleIntervals.Interval
                    BDateEditDatumOd.DateTime = lTimeInterval.Start
                    BDateEditDatumDo.DateTime = lTimeInterval.End
                End If

                If BCheckEditZodpovednychZKalendara.Checked Then
                    'vyberieme vsetkych usecers
                    If uPanelKalendar.VyberUzivateliaViaceri.BarEditItemVyber.Hint = "Všetci" Then
                        lListaVybranychZodpovednych = (From p In uPanelKalendar.VyberUzivateliaViaceri.Zoznam Select p.Tag).Cast(Of Guid).ToList


                    Else
                        'vyberieme viacerych usecers
                        lListaVybranychZodpovednych = (From p In uPanelKalendar.VyberUzivateliaViaceri.Zoznam Where p.CheckState = CheckState.Checked Select p.Tag).Cast(Of Guid).ToList
                    End If
                    'oznacime vybranych zodpovednych pre tlac
                    BCheckedComboBoxEditZodpovedni.CheckValues(lListaVybranychZodpovednych, True)
                End If
            End If

        End If

        ' Time parts are dropped, so both ends of the range are whole days and the task filter
        ' below includes them.
        lDatumOd = CType(BDateEditDatumOd.DateTime, Date).Date
        lDatumDo = CType(BDateEditDatumDo.DateTime, Date).Date
        ' The start date is shown without a year and the end date with one.
        lFilterTextDatumOdDo = $"{lDatumOd.ToString("dd. MM. ")} - {lDatumDo.ToString("dd. MM. yyyy")}"

        ' Selects calendar tasks whose Termin falls within the range (inclusive) and whose
        ' responsible is in the list. An empty list selects nothing.
        lZoznamUloh = (From u In New XPQuery(Of tUloha)(Uow) Where _
                       u.Kalendar _
                       AndAlso u.Termin.Date >= lDatumOd _
                       AndAlso u.Termin.Date <= lDatumDo _
                       AndAlso lListaVybranychZodpovednych.Contains(u.Zodpovedny.Oid) _
                                  ).ToList

        lOfuKalendarPoZodp = New tTlacakKalendarPoZodpovednych(Uow)
        lOfuKalendarPoZodp.FilterTextDatumOdDo = lFilterTextDatumOdDo
        lOfuKalendarPoZodp.UlohyZaTyzden = New List(Of tTlacakKalendarPoZodpovednych.tUlohyZaTyzden)
        lOfuKalendarPoZodp.Ulohy = New List(Of tTlacakKalendarPoZodpovednych.tUlohaKalendarDetail)

        ' Week label for a date. For Monday to Saturday, subtracting DayOfWeek and adding 1 gives
        ' that week's Monday, and adding 7 minus DayOfWeek gives its Sunday. For a Wednesday (3),
        ' that is two days back and four days ahead. A Sunday (0) maps to the following Monday to
        ' Sunday.
        Dim lDajTyzden = Function(termin As Date) String.Format("Kalednár po zodpovedných  ({0:dd.MM.} - {1:dd.MM.yyyy})", termin.AddDays(-termin.DayOfWeek + 1), termin.AddDays(7 - termin.DayOfWeek))

        'Udaje na hlavicku
        For Each oUloha In lZoznamUloh.OrderBy(Function(f) f.Termin)
            Dim day As Date
            Dim enddate As Date
            Dim daterng As IEnumerable(Of Date)

            day = oUloha.Termin.Date
            enddate = oUloha.TerminDo.Date
            ' One entry per calendar day from Termin to TerminDo, both included. Equal dates give
            ' a count of 1, and a three-day span gives 3. TerminDo must not precede Termin,
            ' because Enumerable.Range throws on a negative count.
            daterng = Enumerable.Range(0, (enddate - day).Days + 1).Select(Function(d) day.AddDays(d))
            For Each datere In daterng
                ' Day entries are merged per date and per responsible, compared by object
                ' reference. A second task for the same person on the same day appends its Zadanie
                ' on a new line instead of adding a row.
                Dim oUlohaDetail = lOfuKalendarPoZodp.Ulohy.Where(Function(x) x.Termin.Date = datere AndAlso x.Zodpovedny Is oUloha.Zodpovedny).FirstOrDefault
                If oUlohaDetail IsNot Nothing Then
                    oUlohaDetail.Zadanie &= vbNewLine & oUloha.Zadanie
                Else
                    lOfuKalendarPoZodp.Ulohy.Add(New tTlacakKalendarPoZodpovednych.tUlohaKalendarDetail(Uow) With {.Termin = datere, .Zadanie = oUloha.Zadanie, .Zodpovedny = oUloha.Zodpovedny, .TyzdenTerminu = lDajTyzden(datere)})
                End If
            Next
        Next

        'roztriedenie podla tyzdna
        For Each TyzdenUlohy In (From u In lZoznamUloh Order By u.Termin Group By u.Termin.DajTyzden Into g = Group)
            Dim lUlohyZaTyzden As New tTlacakKalendarPoZodpovednych.tUlohyZaTyzden(Uow)
            lUlohyZaTyzden.TyzdenTextDatumOddDo = TyzdenUlohy.g.FirstOrDefault.Termin.DajTyzden
            lOfuKalendarPoZodp.UlohyZaTyzden.Add(lUlohyZaTyzden)
        Next

        ' The report receives exactly one object, which carries all days and weeks.
        MainCollection.Add(lOfuKalendarPoZodp)

    End Sub

    ''' <summary>
    ''' For each tPripad selected or focused in uPanelGrid, adds one tTlacakPripadVE with its items
    ''' read from tPolFS. The items may come from a session for the year in RokVE.
    ''' </summary>
    Private Sub PripravKolekciuTlacakPripadVE()
        Dim lOfuTlacakPripadVE As tTlacakPripadVE
        TypCollection = GetType(tTlacakPripadVE)
        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)

        'vyberieme oznacene Riadky
        Dim ozn = uPanelGrid.GetSelectedOrFocusedRows().Select(Function(row) uPanelGrid.GridView.GetRow(row)).ToList()
        ' OfType skips rows that are not tPripad, unlike the Cast in DajZaznamyPodlaVyberu, which
        ' throws. Selecting nothing leaves the collection empty.
        Dim oids = ozn.OfType(Of tPripad).Select(Function(k) k.Oid).ToList()
        For Each oid In oids
            Dim lPripad As tPripad
            ' The record is reloaded in Uow, so the print object refers to this form's session.
            ' Records no longer found are skipped.
            lPripad = Uow.GetObjectByKey(Of tPripad)(oid)

            If lPripad Is Nothing Then Continue For

            Dim uowpriecinok = Uow
            ' With RokVE set, items are read through a unit of work for that year. If none can be
            ' created, it falls back to Uow.
            If Not lPripad.RokVE.IsEmpty Then
                uowpriecinok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(lPripad.RokVE), eAplikaciaTyp.ecoOdata, "1")
                If uowpriecinok Is Nothing Then uowpriecinok = Uow
            End If

            'Načítame VŠETKY položky
            Dim AllPolozky = (From pol In New XPQuery(Of tPolFS)(CType(uowpriecinok, Session))
                              Where pol.Zakazka IsNot Nothing AndAlso pol.Zakazka.Oid = lPripad.Oid
                              Select pol).ToList


            ' The print object and its items are created in Uow, while the source items may belong
            ' to the year session. Only plain values are copied across.
            lOfuTlacakPripadVE = New tTlacakPripadVE(Uow)
            lOfuTlacakPripadVE.Pripad = lPripad
            lOfuTlacakPripadVE.RokVE = lPripad.RokVE
            ' Missing stock cards or units become empty strings. DphSadzba is read without a
            ' check, so every item needs a VAT rate.
            lOfuTlacakPripadVE.Polozky = (From pol In AllPolozky
                                          Select New tTlacakPolPripadVE(Uow) With {
                .Cislo = If(pol.SkladKarta Is Nothing, String.Empty, pol.SkladKarta.Cislo),
                .Nazov = If(pol.SkladKarta Is Nothing, String.Empty, pol.SkladKarta.Nazov),
                .Mnozstvo = pol.Mnozstvo,
                .Poradie = pol.iPoradieRiadku.ToInt,
                .sadzbaDPH = pol.DphSadzba.Percento.ToString,
                .cenaBezDPH = pol.CenaBezDph,
                .celkomBezDPH = pol.SpoluBezDPH,
                .MJ = If(pol.MJ Is Nothing, String.Empty, pol.MJ.Kod)}).ToList

            ' One print object per selected case, in selection order.
            MainCollection.Add(lOfuTlacakPripadVE)
        Next

    End Sub

    ''' <summary>
    ''' Signs the tPripad focused in the print parameters' panel, passing PodpisujDoklad callbacks
    ''' for key, number, attachment storage and print-object creation.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Const licencia = "<SIGNATURE_SDK_LICENSE>"

        Dim lClass As New PodpisujDoklad(oAplikaciaWin, Uow, licencia)
        Dim panel = oTlacakParametreEcoSun.Panel
        ' Only a focused tPripad can be signed. A missing object or one of another type ends with
        ' a warning.
        Dim doklad As tPripad = TryCast(oTlacakParametreEcoSun.Panel.FocusedObject, tPripad)
        If doklad Is Nothing Then
            Info.Vystraha("Nie je vybraný žiadny reklamačný protokol.")
            Return
        End If

        Dim oznacenie As String = String.Empty
        ' The document label is set only for index 8506; any other index passes an empty label.
        Select Case GetIndex()
            Case 8506
                oznacenie = "Reklamačný protokol"
        End Select

        ' The current report index is taken from the host TlacakForm if there is one. Otherwise,
        ' it is Nothing.
        Dim addfrm = TryCast(Me.FindForm(), TlacakForm)
        Dim zostava = addfrm?.GetAktualnyIndexZostavy
        Dim otazka = "Podpis zákazníka."

        ' The lambdas give the signer the record's Oid and Cislo, a routine that stores the signed
        ' file, and a factory for TlacakObjektCrm print objects.
        Dim podpisane As Boolean = lClass.PodpisAPriloz(Of tPripad)(Nothing, panel, doklad, GetIndex(), GetType(tPripad), oznacenie, otazka, Function(d) d.Oid, Function(d) d.Cislo, Sub(uow, dokl, cesta, nazov)
                                                                                                                                                                                          ' The record is fetched again in the session passed
                                                                                                                                                                                          ' to the callback, so the attachment and the record
                                                                                                                                                                                          ' share one unit of work. It throws if the record
                                                                                                                                                                                          ' was deleted meanwhile.
                                                                                                                                                                                          Dim uowDokl = CType(uow, Session).GetObjectByKey(Of tPripad)(dokl.Oid)
                                                                                                                                                                                          If uowDokl Is Nothing Then Throw New Exception("Doklad už nie je dostupný.")
                                                                                                                                                                                          Dim pdfData = File.ReadAllBytes(cesta)
                                                                                                                                                                                          ' The signed PDF's bytes are stored in the database
                                                                                                                                                                                          ' as a signed .pdf attachment, with its size equal
                                                                                                                                                                                          ' to the byte count and the current time as the date
                                                                                                                                                                                          ' added.
                                                                                                                                                                                          Dim priloha As New tPriloha(uow) With {.Pripad = uowDokl, .NazovSuboru = nazov, .Pripona = ".pdf", .Data = pdfData, .Velkost = pdfData.Length, .Podpisana = True, .DatumPridania = Date.Now, .JeMimoDatabazy = False}
                                                                                                                                                                                          uowDokl.Prilohy.Add(priloha)
                                                                                                                                                                                          ' Commits the callback's unit of work, so the
                                                                                                                                                                                          ' attachment is saved immediately.
                                                                                                                                                                                          uow.CommitChanges()
                                                                                                                                                                                      End Sub, Function(lp, tid, app) New TlacakObjektCrm(lp, tid, Nothing, app), zostava)
    End Sub
End Class
