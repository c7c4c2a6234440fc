' Prints the selected accounting-closure, notes, tax-return and JU statement records into PDF
' forms on a print dialog. The dialog's tree index picks the branch and the template names. Tlac
' runs the base print and then fetches the records with one of the PripravKolekciu… functions.
' Those read the grid rows the user picked, or the focused row, and re-load each one in the
' dialog's unit of work. The chosen record and the shared SelectedCollection then go to a
' TlacPolozku… method, which sets up lExportPDF and calls the base class to fill the FDF data into
' the PDF template. PoShowGroup must run first, because it creates the Uow that Tlac passes to the
' collection builders.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
''' <summary>
''' PDF/FDF print dialog built on the shared TlacakEcoSun printing base. It relies on base members
''' such as Uow, oTlacakTree, oTlacakParametreEcoSun and lExportPDF, and on the lookup editor
''' BGridLookUpEditXno1.
''' </summary>
Public Class TlacakPdfJuVystupy
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    ''' <summary>
    ''' Set once when the instance is created, from the global application object. It supplies the
    ''' temp folder, the current accounting year used to pick template versions, and the data for
    ''' new units of work.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData
    ''' <summary>
    ''' Written by Tlac just before each print call and read by the TlacPolozku… methods. They hand
    ''' it to lExportPDF and may take the save path from its only element, so it must be filled
    ''' before any of them runs.
    ''' </summary>
    Private SelectedCollection As XPCollectionSun


    ''' <summary>
    ''' Designer-only constructor. It leaves TypTlacenia and lExportPDF at their base defaults, so
    ''' printing needs the parameterized constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runtime constructor. It passes the print parameters and tree item to the base, then switches
    ''' the dialog to PDF-report mode with a JU-specific FDF exporter.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TypTlacenia = eTypTlaceniaTlacak.xPdfSpriava
        ' Every TlacPolozku… method in this class configures this exporter before handing control
        ' to the base FDF routines.
        lExportPDF = New ExportToFdfJu

    End Sub 'New


    ''' <summary>
    ''' Always returns True, including when there is nothing to print, the base print declines, or a
    ''' warning was shown. The caller cannot tell success from a skipped print by the result.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean


        ' The temp folder is resolved before the base Tlac runs, so the base print step already
        ' works against the current temp location.
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Temp)

        ' For the four accounting-closure indexes, diacritics are kept in output paths. This is
        ' set before MyBase.Tlac so it already applies when the base prepares its paths. The other
        ' indexes keep whatever value the base holds.
        If {tlacakAkeTypyEcoSun.tUctZavVykaz_UZMUJ,
            tlacakAkeTypyEcoSun.tUctZavVykaz_cEngPodnikatelskaZaverka,
            tlacakAkeTypyEcoSun.tUctZavVykaz_POD_ENGLISH,
            tlacakAkeTypyEcoSun.tUctZavVykaz_cGerPodnikatelskaZaverka}.Contains(oTlacakTree.ParentIndex) Then
            OdstranDiaktritikuCesty = False
        End If

        ' The base print runs first. Only if it returns True are any PDF forms produced here.
        If MyBase.Tlac(odkial, cotlacim) Then

            ' The dispatch is on the parent tree index. An index with no Case below, such as the
            ' German business-closure index, gets nothing beyond the base call.
            Select Case oTlacakTree.ParentIndex

                Case tlacakAkeTypyEcoSun.tUctZavVykaz_UZMUJ

                    ' Builds the records to print from the grid selection, or from the focused row
                    ' when nothing is selected, each re-loaded through Uow.
                    SelectedCollection = PripravKolekciuOznacenychZaznamovUctZavVykaz(Uow, oTlacakParametreEcoSun, oTlacakTree)

                    ' With no record the user gets a warning and the method ends. Without this
                    ' check, Object(0) below would fail on an empty collection.
                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If
                    ' The year-based name is overwritten with "" before use, so only the cleared
                    ' value reaches the print call as the directory name.
                    Dim lCoSa$ = ""
                    lCoSa$ = "UZ_" & AplikaciaData.ROT.AppRok.Rok
                    '20190521
                    lCoSa$ = ""

                    ' Only the first selected record is printed. Its definition type picks the
                    ' template family, for example a tax-closure definition uses the UZPOD-14
                    ' files. A type not listed here prints nothing.
                    Select Case CType(SelectedCollection.Object(0), tUctZavVykaz).Definicia.TypVykazu

                        Case eUctZavTypDefinicie.UctovnaZavierkaPodnikatelRowStat, eUctZavTypDefinicie.UctovnaZavierkaPodnikatelPoLikv
                            ' Source and target names are the same, so the output keeps the
                            ' template's name. True asks the base to show the result after it is
                            ' created.
                            Me.TlacPolozkuZKolekciePoloziekUctZavVykaz(SelectedCollection.Object(0),
                                                                        lCoSa$,
                                                                        "UZMUJ-14-print-edit-save.pdf",
                                                                        "UZMUJ-14-c.fdf",
                                                                        "UZMUJ-14-print-edit-save.pdf",
                                                                        "UZMUJ-14-c.fdf",
                                                                        True,
                                                                        tlacakAkeTypyEcoSun.tUctZavVykaz_UZMUJ,
                                                                        odkial)

                        Case eUctZavTypDefinicie.UctovnaZavierkaDanovPodnik, eUctZavTypDefinicie.UctovnaZavierkaDanovaPoLikv
                            ' The tax-closure and tax-closure-in-liquidation definitions share one
                            ' template pair.
                            Me.TlacPolozkuZKolekciePoloziekUctZavVykaz(SelectedCollection.Object(0),
                                                                        lCoSa$,
                                                                        "UZPOD-14-print-edit-save.pdf",
                                                                        "UZPOD-14-c.fdf",
                                                                        "UZPOD-14-print-edit-save.pdf",
                                                                        "UZPOD-14-c.fdf",
                                                                        True,
                                                                        tlacakAkeTypyEcoSun.tUctZavVykaz_UZMUJ,
                                                                        odkial)

                        ' The household-entity closure uses the newer UZNUJ-21 template pair,
                        ' still recorded under the UZMUJ index.
                        Case eUctZavTypDefinicie.UctovnaZavierkaSpolDomacnost
                            Me.TlacPolozkuZKolekciePoloziekUctZavVykaz(SelectedCollection.Object(0),
                                                                        lCoSa$,
                                                                        "UZNUJ-21-print-edit-save.pdf",
                                                                        "UZNUJ-21-c.fdf",
                                                                        "UZNUJ-21-print-edit-save.pdf",
                                                                        "UZNUJ-21-c.fdf",
                                                                        True,
                                                                        tlacakAkeTypyEcoSun.tUctZavVykaz_UZMUJ,
                                                                        odkial)

                    End Select

                ' English business-closure branch. It gets its records the same way as the UZMUJ
                ' branch and also prints only the first one.
                Case tlacakAkeTypyEcoSun.tUctZavVykaz_cEngPodnikatelskaZaverka
                    SelectedCollection = PripravKolekciuOznacenychZaznamovUctZavVykaz(Uow, oTlacakParametreEcoSun, oTlacakTree)

                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    ' The English template exists only for business closures, so a
                    ' household-entity closure is refused with a warning rather than printed.
                    If CType(SelectedCollection.Object(0), tUctZavVykaz).Definicia.TypVykazu = eUctZavTypDefinicie.UctovnaZavierkaSpolDomacnost Then
                        Info.Vystraha("Anglické PDF iba pre podnikateľskú závierku!")
                        Return True
                    End If

                    Dim lCoSa$ = ""
                    lCoSa$ = "UZ_" & AplikaciaData.ROT.AppRok.Rok
                    '20190521
                    lCoSa$ = ""
                    ' One fixed English template pair is used, whatever the record's definition
                    ' type, once the household case has been excluded.
                    Me.TlacPolozkuZKolekciePoloziekUctZavVykaz(SelectedCollection.Object(0),
                                                                lCoSa$,
                                                                "UZPOD-14-ENG-print-edit-save.pdf",
                                                                "UZPOD-14-ENG-c.fdf",
                                                                "UZPOD-14-ENG-print-edit-save.pdf",
                                                                "UZPOD-14-ENG-c.fdf",
                                                                True,
                                                                tlacakAkeTypyEcoSun.tUctZavVykaz_cEngPodnikatelskaZaverka,
                                                                odkial)

                ' Despite the index name, this branch fills the German (GER) template pair, and
                ' its warning refers to the German PDF.
                Case tlacakAkeTypyEcoSun.tUctZavVykaz_POD_ENGLISH
                    SelectedCollection = PripravKolekciuOznacenychZaznamovUctZavVykaz(Uow, oTlacakParametreEcoSun, oTlacakTree)

                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    ' Same household-entity exclusion as the English branch, for the same reason.
                    If CType(SelectedCollection.Object(0), tUctZavVykaz).Definicia.TypVykazu = eUctZavTypDefinicie.UctovnaZavierkaSpolDomacnost Then
                        Info.Vystraha("Nemecké PDF iba pre podnikateľskú závierku!")
                        Return True
                    End If

                    Dim lCoSa$ = ""
                    lCoSa$ = "UZ_" & AplikaciaData.ROT.AppRok.Rok
                    '20190521
                    lCoSa$ = ""
                    Me.TlacPolozkuZKolekciePoloziekUctZavVykaz(SelectedCollection.Object(0),
                                                                lCoSa$,
                                                                "UZPOD-14-GER-print-edit-save.pdf",
                                                                "UZPOD-14-GER-c.fdf",
                                                                "UZPOD-14-GER-print-edit-save.pdf",
                                                                "UZPOD-14-GER-c.fdf",
                                                                True,
                                                                tlacakAkeTypyEcoSun.tUctZavVykaz_POD_ENGLISH,
                                                                odkial)

                ' Notes to the financial statements use the plain collection builder. Their print
                ' method can also take the save path from a single selected record.
                Case tlacakAkeTypyEcoSun.tUctZavVykaz_PoznamkyUctovZ

                    SelectedCollection = PripravKolekciuOznacenychZaznamov(Uow, oTlacakParametreEcoSun, oTlacakTree)

                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    ' The loop ends with Exit For after its first pass, so only the first record
                    ' of the collection is printed.
                    For Each vykaz As tUctZavVykaz In SelectedCollection

                        Dim lCoSa$ = ""
                        lCoSa$ = "PoznamkyUZ_" & AplikaciaData.ROT.AppRok.Rok
                        '20190521
                        lCoSa$ = ""
                        Me.TlacPolozkuZKolekciePoloziek(vykaz,
                                                lCoSa$,
                                                "PoznamkyUZ_2014.pdf",
                                                "PoznamkyUZ_2014_data.fdf",
                                                "PoznamkyUZ_2014.pdf",
                                                "PoznamkyUZ_2014_data.fdf",
                                                True,
                                                tlacakAkeTypyEcoSun.tUctZavVykaz_PoznamkyUctovZ, odkial)

                        Exit For

                    Next


                ' Corporate tax return branch. The template version follows the application's
                ' accounting year, not any field of the record.
                Case tlacakAkeTypyEcoSun.tDanovePriznanie_DPPO

                    SelectedCollection = PripravKolekciuOznacenychZaznamovDPPO(Uow, oTlacakParametreEcoSun, oTlacakTree)

                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    ' Only the first return is printed. The directory name carries the year, for
                    ' example Rok "2021" gives "DPPO_2021".
                    For Each vykaz As tDanovePriznanieVykaz In SelectedCollection

                        Dim lRok$ = "_" & AplikaciaData.ROT.AppRok.Rok

                        ' Year mapping: 2020 and 2021 have their own templates. 2022, 2023 and any
                        ' other year fall back to the 2022 files, so year "2023" prints into
                        ' DPPO_2022.pdf under the folder name "DPPO_2023".
                        Select Case AplikaciaData.ROT.AppRok.Rok

                            Case "2022", "2023"
                                Me.TlacPolozkuZKolekciePoloziekDPPO(vykaz,
                                                                   "DPPO" & lRok$,
                                                                   "DPPO_2022.pdf",
                                                                   "DPPO_2022_data.fdf",
                                                                   "DPPO_2022.pdf",
                                                                   "DPPO_2022_data.fdf",
                                                                   True,
                                                                   tlacakAkeTypyEcoSun.tDanovePriznanie_DPPO, odkial)

                            Case "2021"
                                Me.TlacPolozkuZKolekciePoloziekDPPO(vykaz,
                                                                   "DPPO" & lRok$,
                                                                   "DPPO_2021.pdf",
                                                                   "DPPO_2021_data.fdf",
                                                                   "DPPO_2021.pdf",
                                                                   "DPPO_2021_data.fdf",
                                                                   True,
                                                                   tlacakAkeTypyEcoSun.tDanovePriznanie_DPPO, odkial)

                            Case "2020"
                                Me.TlacPolozkuZKolekciePoloziekDPPO(vykaz,
                                                                    "DPPO" & lRok$,
                                                                    "DPPO_2020.pdf",
                                                                    "DPPO_2020_data.fdf",
                                                                    "DPPO_2020.pdf",
                                                                    "DPPO_2020_data.fdf",
                                                                    True,
                                                                    tlacakAkeTypyEcoSun.tDanovePriznanie_DPPO, odkial)

                            Case Else
                                Me.TlacPolozkuZKolekciePoloziekDPPO(vykaz,
                                                                   "DPPO" & lRok$,
                                                                   "DPPO_2022.pdf",
                                                                   "DPPO_2022_data.fdf",
                                                                   "DPPO_2022.pdf",
                                                                   "DPPO_2022_data.fdf",
                                                                   True,
                                                                   tlacakAkeTypyEcoSun.tDanovePriznanie_DPPO, odkial)

                        End Select

                        Exit For

                    Next

                ' JU tax-return branch, printed through the JU variant of the base FDF routine.
                Case tlacakAkeTypyEcoSun.tDanovePriznanieJU_DPFOB

                    SelectedCollection = PripravKolekciuOznacenychZaznamovDPFOB(Uow, oTlacakParametreEcoSun, oTlacakTree)

                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    For Each vykaz As tDanovePriznanieVykazJU In SelectedCollection

                        Dim lRok$ = "_" & AplikaciaData.ROT.AppRok.Rok

                        ' Only 2023 and 2024 have a Case. For any other year no form is produced,
                        ' yet the loop still exits after the first record.
                        Select Case AplikaciaData.ROT.AppRok.Rok

                            Case "2023"
                                Me.TlacPolozkuZKolekciePoloziekDPFOB(vykaz,
                                                                   "DpFOB" & lRok$,
                                                                   "DPFOB_2023.pdf",
                                                                   "DPFOB_2023_data.fdf",
                                                                   "DPFOB_2023.pdf",
                                                                   "DPFOB_2023_data.fdf",
                                                                   True,
                                                                   tlacakAkeTypyEcoSun.tDanovePriznanieJU_DPFOB, odkial)
                            ' The 2024 data file name has no "_data" suffix, unlike the 2023 pair,
                            ' so any renamed template must follow these exact names.
                            Case "2024"
                                Me.TlacPolozkuZKolekciePoloziekDPFOB(vykaz,
                                                               "DpFOB" & lRok$,
                                                               "DPFOB_2024.pdf",
                                                               "DPFOB_2024.fdf",
                                                               "DPFOB_2024.pdf",
                                                               "DPFOB_2024.fdf",
                                                               True,
                                                               tlacakAkeTypyEcoSun.tDanovePriznanieJU_DPFOB, odkial)

                        End Select

                        Exit For

                    Next

                ' JU statement branch. It uses the UZFO_2014 template pair whatever the year.
                Case tlacakAkeTypyEcoSun.tUctZavVykazJU_UZFO 'v2024

                    SelectedCollection = PripravKolekciuOznacenychZaznamovUZFO(Uow, oTlacakParametreEcoSun, oTlacakTree)

                    If SelectedCollection.Count = 0 Then
                        Info.Vystraha("Neexistuje žiadny záznam pre túto tlač!")
                        Return True
                    End If

                    For Each uctzavvykaz As tUctZavVykazJU In SelectedCollection

                        Dim lRok$ = "_" & AplikaciaData.ROT.AppRok.Rok

                        ' For 2024 the call inside the Case runs and Exit For leaves the loop. For
                        ' any other year the call below runs and then Exit For. Either way exactly
                        ' one print happens, with the same arguments.
                        Select Case AplikaciaData.ROT.AppRok.Rok

                            Case "2024"
                                Me.TlacPolozkuZKolekciePoloziekUZFO(uctzavvykaz,
                                                               "UZFO" & lRok$,
                                                               "UZFO_2014.pdf",
                                                               "UZFO_2014_data.fdf",
                                                               "UZFO_2014.pdf",
                                                               "UZFO_2014_data.fdf",
                                                               True,
                                                               tlacakAkeTypyEcoSun.tUctZavVykazJU_UZFO, odkial)
                                Exit For
                        End Select

                        Me.TlacPolozkuZKolekciePoloziekUZFO(uctzavvykaz,
                                                               "UZFO" & lRok$,
                                                               "UZFO_2014.pdf",
                                                               "UZFO_2014_data.fdf",
                                                               "UZFO_2014.pdf",
                                                               "UZFO_2014_data.fdf",
                                                               True,
                                                               tlacakAkeTypyEcoSun.tUctZavVykazJU_UZFO, odkial)

                        Exit For

                    Next

            End Select

        End If

        ' Reached both after printing and when the base print declined. The method never reports
        ' failure.
        Return True

    End Function

    ''' <summary>
    ''' Builds the collection of closure records to print. If the active panel is the grid type this
    ''' tree item allows, it takes the user's selected rows, or the focused row when none are
    ''' selected. Each row is re-fetched by Oid in pUow, so the printed object belongs to the unit
    ''' of work the exporter uses. Otherwise it returns a collection over the whole type, with True
    ''' as the last argument. The result is never Nothing on return, because both branches assign a
    ''' new collection.
    ''' </summary>
    Private Function PripravKolekciuOznacenychZaznamovUctZavVykaz(ByVal pUow As UnitOfWorkEcoSun, ByVal oTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun

        Dim xType = GetType(tUctZavVykaz)
        Dim vybrate_riadky_selekcie As Integer()
        Dim uctzavvykaz As tUctZavVykaz
        Dim tUctZavVykaz_ As tUctZavVykaz

        PripravKolekciuOznacenychZaznamovUctZavVykaz = Nothing

        tUctZavVykaz_ = Nothing

        ' Callers pass Uow, which PoShowGroup sets. If that has not happened yet, a private unit
        ' of work is created here so the lookups below still have a session.
        If pUow Is Nothing Then pUow = New UnitOfWorkEcoSun(AplikaciaData)

        ' The panel's runtime type must equal the grid panel type allowed by the tree item. A
        ' print started from any other panel ignores grid selections.
        If Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then

            ' The collection starts empty and is filled by the loop below; the False flag is
            ' passed to the collection's constructor.
            PripravKolekciuOznacenychZaznamovUctZavVykaz = New XPCollectionSun(pUow, xType, False)
            vybrate_riadky_selekcie = oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows

            ' When no row is selected, the array is resized to one slot holding the focused row
            ' handle. For example, a single focused row 3 gives {3}, so the focused record gets
            ' printed.
            If vybrate_riadky_selekcie.Count = 0 Then
                ReDim Preserve vybrate_riadky_selekcie(0)
                vybrate_riadky_selekcie(0) = oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle
            End If

            For Each lrow In vybrate_riadky_selekcie

                ' The grid row object is converted implicitly to tUctZavVykaz, so the allowed grid
                ' must list objects of this type.
                uctzavvykaz = oTlacakParametreEcoSun.Panel.GridView.GetRow(lrow)

                ' Only a non-null row is looked up. If GetRow returns Nothing, the variable still
                ' holds the object found for the previous row, or Nothing for the first row, and
                ' that value is added below.
                If Not uctzavvykaz Is Nothing Then

                    ' The lookup by Oid through pUow returns this unit of work's own instance of
                    ' the record, not the grid's copy from another session.
                    tUctZavVykaz_ = pUow.FindObject(Of tUctZavVykaz)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", uctzavvykaz.Oid))

                End If

                ' Each iteration adds exactly one entry, so the count equals the number of
                ' selected rows, or 1 for the focused-row fallback.
                PripravKolekciuOznacenychZaznamovUctZavVykaz.Add(tUctZavVykaz_)

            Next

        Else

            ' Without a matching grid, nothing is picked by hand; the collection is created over
            ' the type with the True flag.
            xType = GetType(tUctZavVykaz)
            PripravKolekciuOznacenychZaznamovUctZavVykaz = New XPCollectionSun(pUow, xType, True)

        End If

    End Function

    ''' <summary>
    ''' Same steps as PripravKolekciuOznacenychZaznamovUctZavVykaz, also for tUctZavVykaz. Tlac
    ''' calls it for the notes branch.
    ''' </summary>
    Private Function PripravKolekciuOznacenychZaznamov(ByVal pUow As UnitOfWorkEcoSun, ByVal oTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun

        Dim xType = GetType(tUctZavVykaz)
        Dim vybrate_riadky_selekcie As Integer()
        Dim uctzavvykaz As tUctZavVykaz
        Dim tUctZavVykaz_ As tUctZavVykaz

        PripravKolekciuOznacenychZaznamov = Nothing

        tUctZavVykaz_ = Nothing

        If pUow Is Nothing Then pUow = New UnitOfWorkEcoSun(AplikaciaData)

        If Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then

            PripravKolekciuOznacenychZaznamov = New XPCollectionSun(pUow, xType, False)
            vybrate_riadky_selekcie = oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows

            If vybrate_riadky_selekcie.Count = 0 Then
                ReDim Preserve vybrate_riadky_selekcie(0)
                vybrate_riadky_selekcie(0) = oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle
            End If

            For Each lrow In vybrate_riadky_selekcie

                uctzavvykaz = oTlacakParametreEcoSun.Panel.GridView.GetRow(lrow)

                If Not uctzavvykaz Is Nothing Then

                    ' The object is re-loaded in pUow, so the notes print and its path fallback
                    ' both work on the unit of work's instance.
                    tUctZavVykaz_ = pUow.FindObject(Of tUctZavVykaz)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", uctzavvykaz.Oid))

                End If

                PripravKolekciuOznacenychZaznamov.Add(tUctZavVykaz_)

            Next

        Else

            xType = GetType(tUctZavVykaz)
            PripravKolekciuOznacenychZaznamov = New XPCollectionSun(pUow, xType, True)

        End If

    End Function

    ''' <summary>
    ''' Same selection, focused-row fallback and re-load-by-Oid steps, here for corporate tax-return
    ''' records.
    ''' </summary>
    Private Function PripravKolekciuOznacenychZaznamovDPPO(ByVal pUow As UnitOfWorkEcoSun, ByVal oTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun

        Dim xType = GetType(tDanovePriznanieVykaz)
        Dim vybrate_riadky_selekcie As Integer()
        Dim DPPO As tDanovePriznanieVykaz
        Dim tDanovePriznanieVykaz_ As tDanovePriznanieVykaz

        PripravKolekciuOznacenychZaznamovDPPO = Nothing

        tDanovePriznanieVykaz_ = Nothing

        If pUow Is Nothing Then pUow = New UnitOfWorkEcoSun(AplikaciaData)

        If Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then

            PripravKolekciuOznacenychZaznamovDPPO = New XPCollectionSun(pUow, xType, False)
            vybrate_riadky_selekcie = oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows

            If vybrate_riadky_selekcie.Count = 0 Then
                ReDim Preserve vybrate_riadky_selekcie(0)
                vybrate_riadky_selekcie(0) = oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle
            End If

            For Each lrow In vybrate_riadky_selekcie

                ' The allowed grid must show tDanovePriznanieVykaz rows for the implicit
                ' conversion to succeed.
                DPPO = oTlacakParametreEcoSun.Panel.GridView.GetRow(lrow)

                If Not DPPO Is Nothing Then

                    tDanovePriznanieVykaz_ = pUow.FindObject(Of tDanovePriznanieVykaz)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", DPPO.Oid))

                End If

                ' As in the closure builder, a null row adds the previously found return, or
                ' Nothing if no return was found yet.
                PripravKolekciuOznacenychZaznamovDPPO.Add(tDanovePriznanieVykaz_)

            Next

        Else

            xType = GetType(tDanovePriznanieVykaz)
            PripravKolekciuOznacenychZaznamovDPPO = New XPCollectionSun(pUow, xType, True)

        End If

    End Function

    ''' <summary>
    ''' Same pattern for JU tax-return records. Tlac calls it for the DPFOB branch.
    ''' </summary>
    Private Function PripravKolekciuOznacenychZaznamovDPFOB(ByVal pUow As UnitOfWorkEcoSun, ByVal oTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun

        Dim xType = GetType(tDanovePriznanieVykazJU)
        Dim vybrate_riadky_selekcie As Integer()
        Dim DPFOB As tDanovePriznanieVykazJU
        Dim tDanovePriznanieVykazJU_ As tDanovePriznanieVykazJU

        PripravKolekciuOznacenychZaznamovDPFOB = Nothing

        tDanovePriznanieVykazJU_ = Nothing

        If pUow Is Nothing Then pUow = New UnitOfWorkEcoSun(AplikaciaData)

        If Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then

            PripravKolekciuOznacenychZaznamovDPFOB = New XPCollectionSun(pUow, xType, False)
            vybrate_riadky_selekcie = oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows

            If vybrate_riadky_selekcie.Count = 0 Then
                ReDim Preserve vybrate_riadky_selekcie(0)
                vybrate_riadky_selekcie(0) = oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle
            End If

            For Each lrow In vybrate_riadky_selekcie

                ' The implicit conversion needs the allowed grid's rows to be
                ' tDanovePriznanieVykazJU objects.
                DPFOB = oTlacakParametreEcoSun.Panel.GridView.GetRow(lrow)

                If Not DPFOB Is Nothing Then

                    tDanovePriznanieVykazJU_ = pUow.FindObject(Of tDanovePriznanieVykazJU)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", DPFOB.Oid))

                End If

                PripravKolekciuOznacenychZaznamovDPFOB.Add(tDanovePriznanieVykazJU_)

            Next

        Else

            xType = GetType(tDanovePriznanieVykazJU)
            PripravKolekciuOznacenychZaznamovDPFOB = New XPCollectionSun(pUow, xType, True)

        End If

    End Function

    ''' <summary>
    ''' Same pattern for JU statement records. Tlac calls it for the UZFO branch.
    ''' </summary>
    Private Function PripravKolekciuOznacenychZaznamovUZFO(ByVal pUow As UnitOfWorkEcoSun, ByVal oTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun

        Dim xType = GetType(tUctZavVykazJU)
        Dim vybrate_riadky_selekcie As Integer()
        Dim UZFO As tUctZavVykazJU
        Dim tUctZavVykazJU_ As tUctZavVykazJU

        PripravKolekciuOznacenychZaznamovUZFO = Nothing

        tUctZavVykazJU_ = Nothing

        If pUow Is Nothing Then pUow = New UnitOfWorkEcoSun(AplikaciaData)

        If Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then

            PripravKolekciuOznacenychZaznamovUZFO = New XPCollectionSun(pUow, xType, False)
            vybrate_riadky_selekcie = oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows

            If vybrate_riadky_selekcie.Count = 0 Then
                ReDim Preserve vybrate_riadky_selekcie(0)
                vybrate_riadky_selekcie(0) = oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle
            End If

            For Each lrow In vybrate_riadky_selekcie

                UZFO = oTlacakParametreEcoSun.Panel.GridView.GetRow(lrow)

                If Not UZFO Is Nothing Then

                    ' The record is re-loaded by Oid in pUow, so the exporter works on the unit of
                    ' work's copy.
                    tUctZavVykazJU_ = pUow.FindObject(Of tUctZavVykazJU)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", UZFO.Oid))

                End If

                PripravKolekciuOznacenychZaznamovUZFO.Add(tUctZavVykazJU_)

            Next

        Else

            xType = GetType(tUctZavVykazJU)
            PripravKolekciuOznacenychZaznamovUZFO = New XPCollectionSun(pUow, xType, True)

        End If

    End Function

    ''' <summary>
    ''' Prints one notes record. It points the exporter at either the grid panel or the unit of work
    ''' plus SelectedCollection, then makes the given record the exporter's current object. It also
    ''' picks a save path and passes everything to the base PU FDF routine.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziek(ByVal luctZavVykaz As tUctZavVykaz,
                                                    ByVal lDirectoryName As String,
                                                    ByVal lOriginalPDFName As String,
                                                    ByVal lOriginalFDFName As String,
                                                    ByVal lTargetPDFName As String,
                                                    ByVal lTargetFDFName As String,
                                                    ByVal lShowAfterCreate As Boolean,
                                                    ByVal lAke As Integer,
                                                    ByVal lOdkialTlacim As Integer)

        ' The same panel test as the collection builders. When it holds, the exporter is bound to
        ' the panel, otherwise to Uow; both get SelectedCollection.
        If Not (oTlacakParametreEcoSun Is Nothing) AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, SelectedCollection)

        Else

            lExportPDF.SetSourceObject(Uow, SelectedCollection)

        End If

        ' Assigned after SetSourceObject, so the single record passed in is the exporter's current
        ' object, whatever the binding above set.
        lExportPDF.sourceObject = luctZavVykaz


        Dim pdftocesta As String = String.Empty

        ' Save-path priority: a non-empty path on the record chosen in the lookup editor wins.
        ' Otherwise a single selected closure record supplies its path. In every other case the
        ' path stays empty.
        If MaHodnotu(BGridLookUpEditXno1.EditValue) Then
            If Not String.IsNullOrEmpty(CType(BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav) Then

                pdftocesta = CType(BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav

            End If

        ElseIf Not SelectedCollection Is Nothing AndAlso SelectedCollection.Count = 1 AndAlso TypeOf (SelectedCollection(0)) Is tUctZavVykaz Then

            ' Only used when exactly one record is selected and it is a tUctZavVykaz. A selection
            ' of two or more leaves the path empty.
            Dim tmp_vykaz As tUctZavVykaz = CType(SelectedCollection(0), tUctZavVykaz)

            If Not String.IsNullOrEmpty(tmp_vykaz.CestaNaUlozenieUctZav) Then

                pdftocesta = tmp_vykaz.CestaNaUlozenieUctZav

            End If

        End If

        ' lShowAfterCreate fills both display flags of the base routine; the final 1 is passed
        ' unchanged. The source and target file names come straight from Tlac.
        MyBase.TlacFDFPolozkuPU(pdftocesta, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub

    ''' <summary>
    ''' Prints one accounting-closure record with the same exporter setup as the notes method. The
    ''' save path comes only from the lookup editor, with no fallback to the selection.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziekUctZavVykaz(ByVal lUctZavVykaz As tUctZavVykaz,
                                                    ByVal lDirectoryName As String,
                                                    ByVal lOriginalPDFName As String,
                                                    ByVal lOriginalFDFName As String,
                                                    ByVal lTargetPDFName As String,
                                                    ByVal lTargetFDFName As String,
                                                    ByVal lShowAfterCreate As Boolean,
                                                    ByVal lAke As Integer,
                                                    ByVal lOdkialTlacim As Integer)

        If Not (oTlacakParametreEcoSun Is Nothing) AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, SelectedCollection)

        Else

            lExportPDF.SetSourceObject(Uow, SelectedCollection)

        End If

        lExportPDF.sourceObject = lUctZavVykaz


        Dim pdftocesta As String = String.Empty

        ' Filled only when the lookup has a value and that record's save path is non-empty,
        ' otherwise the path stays empty.
        If MaHodnotu(BGridLookUpEditXno1.EditValue) Then
            If Not String.IsNullOrEmpty(CType(BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav) Then

                pdftocesta = CType(BGridLookUpEditXno1.EditValue, tUctZavVykaz).CestaNaUlozenieUctZav

            End If
        End If

        ' Uses the PU variant of the base FDF routine, like the notes and corporate-return prints.
        MyBase.TlacFDFPolozkuPU(pdftocesta, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub

    ''' <summary>
    ''' Prints one corporate tax return. The exporter setup is the same as for closures, but no save
    ''' path is looked up, so an empty path is always passed.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziekDPPO(ByVal lDPPO As tDanovePriznanieVykaz,
                                                    ByVal lDirectoryName As String,
                                                    ByVal lOriginalPDFName As String,
                                                    ByVal lOriginalFDFName As String,
                                                    ByVal lTargetPDFName As String,
                                                    ByVal lTargetFDFName As String,
                                                    ByVal lShowAfterCreate As Boolean,
                                                    ByVal lAke As Integer,
                                                    ByVal lOdkialTlacim As Integer)

        If Not (oTlacakParametreEcoSun Is Nothing) AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, SelectedCollection)

        Else

            lExportPDF.SetSourceObject(Uow, SelectedCollection)

        End If

        lExportPDF.sourceObject = lDPPO


        Dim pdftocesta As String = String.Empty

        ' PU base routine with an empty save path. Output placement is left to the base and to the
        ' directory name built in Tlac.
        MyBase.TlacFDFPolozkuPU(pdftocesta, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub

    ''' <summary>
    ''' Prints one JU tax return. It binds the exporter like the other methods and passes an empty
    ''' save path.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziekDPFOB(ByVal lDPFOB As tDanovePriznanieVykazJU,
                                                    ByVal lDirectoryName As String,
                                                    ByVal lOriginalPDFName As String,
                                                    ByVal lOriginalFDFName As String,
                                                    ByVal lTargetPDFName As String,
                                                    ByVal lTargetFDFName As String,
                                                    ByVal lShowAfterCreate As Boolean,
                                                    ByVal lAke As Integer,
                                                    ByVal lOdkialTlacim As Integer)

        If Not (oTlacakParametreEcoSun Is Nothing) AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, SelectedCollection)

        Else

            lExportPDF.SetSourceObject(Uow, SelectedCollection)

        End If

        lExportPDF.sourceObject = lDPFOB


        Dim pdftocesta As String = String.Empty

        ' Unlike the PU prints, this calls the JU variant of the base FDF routine.
        MyBase.TlacFDFPolozkuJU(pdftocesta, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub

    ''' <summary>
    ''' Prints one JU statement record the same way as the JU tax return, through the JU base
    ''' routine with an empty save path.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziekUZFO(ByVal lDPFOB As tUctZavVykazJU,
                                                    ByVal lDirectoryName As String,
                                                    ByVal lOriginalPDFName As String,
                                                    ByVal lOriginalFDFName As String,
                                                    ByVal lTargetPDFName As String,
                                                    ByVal lTargetFDFName As String,
                                                    ByVal lShowAfterCreate As Boolean,
                                                    ByVal lAke As Integer,
                                                    ByVal lOdkialTlacim As Integer)

        If Not (oTlacakParametreEcoSun Is Nothing) AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso Not (oTlacakTree.PovolenyGridPanel Is Nothing) _
                AndAlso Not (oTlacakParametreEcoSun.Panel Is Nothing) AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, SelectedCollection)

        Else

            lExportPDF.SetSourceObject(Uow, SelectedCollection)

        End If

        lExportPDF.sourceObject = lDPFOB


        Dim pdftocesta As String = String.Empty

        ' The statement record was set as the exporter's object above, so the JU routine fills the
        ' UZFO template from it.
        MyBase.TlacFDFPolozkuJU(pdftocesta, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, lShowAfterCreate, lShowAfterCreate, 1)

    End Sub

    ''' <summary>
    ''' Prepares the dialog once. Later calls exit immediately, so the unit of work and lookup
    ''' binding are created a single time.
    ''' </summary>
    Public Overrides Sub PoShowGroup()

        ' Returning before MyBase.PoShowGroup keeps a repeat show from redoing the base setup.
        If UzInitializoval Then Exit Sub

        MyBase.PoShowGroup()

        ' This Uow is the one Tlac passes to the collection builders, so records and lookup items
        ' share one session.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        ' Left as Nothing, so the lookup's collection is given no filter criteria.
        Dim spravUm As CriteriaOperator = Nothing

        ' The lookup is used only for the four accounting-closure indexes; the closure print
        ' methods read it for a save path.
        Select Case oTlacakTree.ParentIndex

            Case tlacakAkeTypyEcoSun.tUctZavVykaz_UZMUJ, tlacakAkeTypyEcoSun.tUctZavVykaz_cEngPodnikatelskaZaverka,
                    tlacakAkeTypyEcoSun.tUctZavVykaz_POD_ENGLISH, tlacakAkeTypyEcoSun.tUctZavVykaz_cGerPodnikatelskaZaverka
                BLayoutControlItem1.Text = "Doklad:"
                ' A server-mode source over tUctZavVykaz with the null criteria, created on the
                ' dialog's Uow.
                Dim lServCol As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tUctZavVykaz), spravUm, False)
                ' Items show Popis as the display text, with Popis, ObdobieOd and ObdobieDo as
                ' lookup columns. The chosen object's save path is later read as a tUctZavVykaz.
                BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", lServCol, String.Empty, New String() {"Popis", "ObdobieOd", "ObdobieDo"}, Nothing, 0, "")

            Case Else
                ' For every other index the lookup's layout item is hidden, so the editor's value
                ' stays empty and print methods fall back to their other path rules.
                BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select


    End Sub

End Class
End Namespace
