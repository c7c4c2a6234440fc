' Loads rows from the dBase files under the "puw\" folder into XPO objects in a UnitOfWorkEcoSun,
' extending the shared Ecosun importer. PoInicializacii must run first. It builds the year, file
' and code-list paths and replaces ObneDorCesta with a path read from paruc.dbf. Import then
' picks, by a numeric code, which files to load. Per-row work happens in ZapisRiadokPU, which the
' ImportRiadok override calls after the base handling and which dispatches by target type.
' Statement definitions are read at two levels. A .dgm header row creates or updates a definition
' row and then starts a nested import of the matching .dgs file, filtered to that row number. A
' DbfImportHelper carries TypImp, ktorysklad and the current row between the two levels.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Globalization

Partial Public Class ImportVfpPU

    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Set in PoInicializacii by DataRok, DataRokSubor and DataRokCisel from the puw root and the
    ''' year. The Root variants get an empty year and act as fallbacks or year-independent
    ''' locations.
    ''' </summary>
    Friend PuCesta, PuCestaRoot, PuCestaSubor, PuCestaCisel, PuCestaSuborRoot As String
    Friend puCestaCiselRoot As String
    ''' <summary>
    ''' Holds ObneDorCesta as it was before PoInicializacii overwrote it; DbfImportDphDbf reads
    ''' dph.dbf from here.
    ''' </summary>
    Friend PuObneDorCesta As String

    ''' <summary>
    ''' User code passed to DbfImportUzivatelov in import code 5.
    ''' </summary>
    Private Const STR_UZIV_PUU As String = "PUU"
    ''' <summary>
    ''' Base file names of the statement definitions. They are stored in a new definition's
    ''' VfpImportSuvaha/VfpImportVysledovka, and ".dgm" (header rows) or ".dgs" (detail rows) is
    ''' appended to form the file name. The M variants are used when TypImp is 20 or more.
    ''' </summary>
    Private Const SuvahaSubor As String = "suvahp14.suv.ps.007.000.201401"
    Private Const VysledovkaSubor As String = "vyslep14.vys.ps.004.000.201401"
    Private Const SuvahaSuborM As String = "suvahm14.suv.ps.004.000.201401"
    Private Const VysledovkaSuborM As String = "vyslem14.vys.ps.002.000.201401"

    ''' <summary>
    ''' Typed view over the inherited Parametre; the CType fails at run time if Parametre holds
    ''' another type.
    ''' </summary>
    Public ReadOnly Property PUParametre As ImportVfpEcosunPUParametre
        Get
            Return CType(Parametre, ImportVfpEcosunPUParametre)
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lParametre As ImportVfpEcosunPUParametre)
        MyBase.New(lAplikaciaData, lParametre)
    End Sub

    Public Overrides Sub PoInicializacii()
        MyBase.PoInicializacii()

        ' cesta is normalized with AddBs before "puw\" is appended directly to it.
        cesta = Retazce.AddBs(cesta)

        PuCestaRoot = cesta & "puw\"
        PuCesta = DataRok(PuCestaRoot, Rok)
        PuCestaSubor = DataRokSubor(PuCestaRoot, Rok)
        PuCestaCisel = DataRokCisel(PuCestaRoot, Rok)

        ' An empty year gives the root locations: DbfImportDennik falls back to PuCestaSuborRoot,
        ' and ImportLicenciiPocet reads kluc.lic from puCestaCiselRoot.
        PuCestaSuborRoot = DataRokSubor(PuCestaRoot, String.Empty)
        puCestaCiselRoot = DataRokCisel(PuCestaRoot, String.Empty)

        ' The path is read only when none is set yet. paruc.dbf is imported as ImpNetRozne with
        ' CoRobim = paruc, and the result is read back from the same helper's
        ' Parametre.NavratText, so the helper must be kept after ImportDbf returns.
        If ExtensionsString.IsEmpty(FenrevelObneDorCesta) Then
            Dim DbfImportHelper As New DbfImportHelper

            Dim ImpNetRozne As New ImpNetRozne
            ImpNetRozne.CoRobim = eImpNetRozne.paruc
            DbfImportHelper.Parametre = ImpNetRozne
            ImportDbf(PuCestaCisel, "paruc.dbf", GetType(ImpNetRozne), String.Empty, DbfImportHelper)
            FenrevelObneDorCesta = CType(DbfImportHelper.Parametre, ImpNetRozne).NavratText
        End If

        'netusim preco to je nastavene v pu takto,
        'tak tu zaloham povodnu cestu
        PuObneDorCesta = Me.ObneDorCesta
        'a sem dam cestu do ddiskv
        Me.ObneDorCesta = FenrevelObneDorCesta
    End Sub

    ''' <summary>
    ''' Each code selects a group of files; a code with no matching Case imports nothing. Codes 9
    ''' and 10 read from ObneDorCesta, so they depend on PoInicializacii having replaced it.
    ''' </summary>
    Public Overrides Sub Import(ByVal coImp As Integer, ByVal ImportHelper As DbfImportHelper)
        coImp = coImp
        Select Case coImp
            Case 5
                DbfImportUzivatelov(PuCestaRoot, "uzivatel", STR_UZIV_PUU)
                DbfImportParuc()
                DbfImportParDPH()

            Case 1
                ' Codes 1, 14 and 15 all read dennik.dbf and differ only in the row filter.
                DbfImportDennik()

            Case 14
                DbfImportDennikPS()

            Case 15
                DbfImportDennik09()

            Case 3
                DbfImportPoklPar()

            Case 7
                DbfImportPokladna()
                ' Runs after pokladna.dbf is loaded, so it sees the documents just imported.
                NapocetDphPokladnaDok()

            Case 6
                DbfImportBankaPar()

            Case 8
                DbfImportBanka()

            Case 9
                DbfImportPredkont()

            Case 10
                DbfImportPredkontHB()

            Case 11

            Case 12
                DbfImportDphDbf()
                ' Runs after dph.dbf is loaded, in the same way as code 7.
                NapocetDphDbf()

            Case 13
                ' Code 13 replaces the passed helper with a fresh one shared by the four statement
                ' imports. Each of them sets ktorysklad and TypImp again before its ImportDbf
                ' call, so no setting carries over from the previous file. Because the parameter
                ' is ByVal, the caller never sees this helper.
                ImportHelper = New DbfImportHelper
                DbfImportSuvaha(ImportHelper)
                DbfImportVysledovka(ImportHelper)
                DbfImportSuvahaM(ImportHelper)
                DbfImportVysledovkaM(ImportHelper)

            Case 20
                DbfImportDanovaOdpisSkupinaMajetok()
                DbfImportUctovnaOdpisSkupinaMajetok()

                DbfImportDruhPohybuMajetok()
                DbfImportDruhMajetok()
                DbfImportParem()
                DbfImportUmiestnenie()

                ' conv isAuto.dbf to DmvZim
                DbfImportVozidlo()

            Case 21

                DbfImportOdpisovanyMajetok()

            Case 22

                DbfImportOstatnyMajetok()
        End Select

    End Sub

    ''' <summary>
    ''' Dispatches on the exact XPO type, so a subclass of a listed type matches no Case. tPripad
    ''' rows end here, as do types with no Case.
    ''' </summary>
    Private Sub ZapisRiadokPU(ByVal row As DataRow, ByVal xpoTabulka As Type, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)

        Select Case xpoTabulka

            Case GetType(ImpNetPar)
                ' ImpNetPar rows are handled only with a helper whose TypImp is 0.
                If ImportHelper IsNot Nothing Then
                    Select Case ImportHelper.TypImp
                        Case 0
                            ImportPUDotNetParamD(row, uow, ImportHelper)

                    End Select
                End If

            Case GetType(tDennik)
                ImportDennik(row, uow)

            Case GetType(tPokladna)
                ImportPokladnaPar(row, uow)

            Case GetType(tPokladnicnyDoklad)
                ImportPokladnaDok(row, uow)

            Case GetType(tBanka)
                ImportBankaPar(row, uow)

            Case GetType(tBankovyDoklad)
                ImportBankaDok(row, uow)

            Case GetType(tPredkontaciaPU)
                ImportPredkontacia(row, uow)

            Case GetType(tPredkontaciaHB)
                ImportPredkontaciaHB(row, uow)

            Case GetType(tUctovnyRok)
                ImportUctovnyRok(row, uow)

            Case GetType(tPripad)
                Exit Sub

            Case GetType(tDph)
                ImportDph(row, uow)

            Case GetType(tUctZavDefinicia)
                ImportVykaz(row, uow, ImportHelper)

            Case GetType(tUctZavDefiniciaDetail)
                ImportVykazDetail(row, uow, ImportHelper)

            Case GetType(tNastaveniaPuGlobal)
                ' paruc.dbf and parem.dbf both target tNastaveniaPuGlobal, so each row of either
                ' file is given to both the PU and the asset settings importers.
                ImportNastaveniaPU(row, uow)
                ImportNastaveniaMajetok(row, uow)

            Case GetType(tNastaveniaEcoSunGlobalRocna)
                ImportNastaveniaPar_dph(row, uow)

            Case GetType(tOstatnyMajetok)
                ImportOstatnyMajetok(row, uow)

            Case GetType(tOdpisovanyMajetok)
                ImportOdpisovanyMajetok(row, uow)

            Case GetType(tDruhMajetok)
                ImportDruhMajetok(row, uow)

            Case GetType(tUmiestnenie)
                ImportUmiestnenieMajetok(row, uow)

            Case GetType(tMotoroveVozidlo)
                ImportMotoroveVozidlo(row, uow)

            Case GetType(tDruhPohybuMajetok)
                ImportDruhPohybuMajetok(row, uow)

            Case GetType(tDanovaOdpisSkupinaMajetok)
                ImportDanovaOdpisSkupinaMajetok(row, uow)

            Case GetType(tUctovnaOdpisSkupinaMajetok)
                ImportUctovnaOdpisSkupinaMajetok(row, uow)

            Case GetType(tPohybMajetok)
                ImportPohybMajetok(row, uow, ImportHelper)

            Case GetType(tOdpisRocnyMajetok)
                ImportOdpisMajetok(row, uow, ImportHelper)


        End Select
    End Sub

    ''' <summary>
    ''' Reads kluc.lic from the root code-list folder, not the year one, with CoRobim = kluc;
    ''' nothing is read back from the helper here.
    ''' </summary>
    Public Overrides Sub ImportLicenciiPocet()
        Dim DbfImportHelper As New DbfImportHelper

        Dim ImpNetRozne As New ImpNetRozne
        ImpNetRozne.CoRobim = eImpNetRozne.kluc
        DbfImportHelper.Parametre = ImpNetRozne
        ImportDbf(puCestaCiselRoot, "kluc.lic", GetType(ImpNetRozne), String.Empty, DbfImportHelper)
    End Sub

    Protected Overrides Sub NastavPocetLicencii(ByVal uow As UnitOfWorkEcoSun, ByVal Modul As ObneDor.EcoSun.Dbf.Import.Kluc)
        ' Convert.ToInt32 turns a Nothing value into 0.
        CType(uow.AplikaciaDataEcoSun.Licencie, tLicencieBase).AppPUPocet = Convert.ToInt32(Modul.lan)
    End Sub

    ''' <summary>
    ''' Called for each .dgm header row. TypImp 10 or 20 means Súvaha and any other value means
    ''' Výsledovka, and lPodMikro is set for TypImp 20 and above. The definition is found through
    ''' the file-name field that matches the statement type. A new definition gets both file names
    ''' at once. So the TypImp 11 pass, with ktorysklad = VysledovkaSubor, finds the definition
    ''' created during the TypImp 10 pass instead of making a second one; 20 and 21 pair up the same
    ''' way.
    ''' </summary>
    Private Sub ImportVykaz(ByVal row As DataRow, _
                            ByVal uow As UnitOfWorkEcoSun,
                            ByVal ImportHelper As DbfImportHelper)

        Dim ktorysklad As String = ImportHelper.ktorysklad
        Dim bolNewDefinicia As Boolean = False
        Dim bolNewDefiniciaRiadok As Boolean = False
        Dim lVykaz As eUctZavVykaz
        Dim re As Dbf.Import.Suvahah = DajVfpDbf(Of Dbf.Import.Suvahah)(row)
        Dim defviazanost As tUctZavDefinicia = Nothing
        Dim riadok As tUctZavDefiniciaRiadok = Nothing
        Dim lPodMikro As Boolean = ImportHelper.TypImp >= 20

        If ImportHelper.TypImp = 10 Or ImportHelper.TypImp = 20 Then
            lVykaz = eUctZavVykaz.Súvaha
            ' InTransaction makes the search include objects created earlier in this unit of work
            ' but not yet committed, which the pairing of the two passes relies on.
            defviazanost = uow.FindObject(Of tUctZavDefinicia)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("VfpImportSuvaha=?", ktorysklad))
        Else
            lVykaz = eUctZavVykaz.Výsledovka
            defviazanost = uow.FindObject(Of tUctZavDefinicia)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("VfpImportVysledovka=?", ktorysklad))
        End If

        If defviazanost Is Nothing Then
            ' A new definition has no rows, so the row search is skipped and a new row is always
            ' made.
            defviazanost = New tUctZavDefinicia(uow)
            lOrginalOID.PridelVlastnikaZaznamu(defviazanost)
            bolNewDefinicia = True
            'ak nie je nastaveny Popis, 
            'tak to vyzera na novo vytvorenu definiciu, 
            'nastavim jej nieake zakladne textaky a nespustam hladanie riadka,
            'lebo je viacej sposobov ako definovat riadok

            'momentalne vsetko v jednom suvaha, vysledovka
            If Not lPodMikro Then
                defviazanost.VfpImportSuvaha = SuvahaSubor
                defviazanost.VfpImportVysledovka = VysledovkaSubor
            Else
                'v podmikro su zvlast definicie suvaha
                defviazanost.VfpImportSuvaha = SuvahaSuborM
                defviazanost.VfpImportVysledovka = VysledovkaSuborM
            End If

            bolNewDefiniciaRiadok = True


        Else

            ' A row is identified by its number, statement type and definition, so a re-run
            ' updates the existing row instead of adding a duplicate.
            riadok = uow.FindObject(Of tUctZavDefiniciaRiadok)(CriteriaOperator.Parse("CisloRiadku=? and Vykaz=? and Definicia=?", re.cr, lVykaz, defviazanost))
            If riadok Is Nothing Then
                bolNewDefiniciaRiadok = True
            End If
        End If

        ' Popis, Kod and TypVykazu are rewritten on every header row, for new and existing
        ' definitions alike.
        If Not lPodMikro Then
            defviazanost.Popis = "suvahp14.suv.ps.007.000.201401 + vyslep14.vys.ps.004.000.201401"
            defviazanost.Kod = "ImportPod"
            defviazanost.TypVykazu = eUctZavTypDefinicie.vln
        Else
            'v podmikro su suvaha a vysledovka zvlast
            defviazanost.Popis = "suvahm14.suv.ps.004.000.201401 + vyslem14.vys.ps.002.000.201401"
            defviazanost.Kod = "ImportMikro"
            defviazanost.TypVykazu = eUctZavTypDefinicie.VLN2
        End If

        If bolNewDefiniciaRiadok Then
            riadok = New tUctZavDefiniciaRiadok(uow)
            riadok.Definicia = defviazanost
        End If

        ' Fields are copied on every call, so an existing row is overwritten with the file's
        ' values.
        riadok.Vykaz = lVykaz
        riadok.CisloRiadku = re.cr
        riadok.PorCislo = re.pc
        riadok.Popis = re.nazovr
        riadok.Oznacenie = re.oznr
        riadok.LenText = re.text

        ' Maps the part letter: empty or "A" gives Aktíva, "P" Pasíva, "H" Náklady, "K" Výnosy;
        ' any other value, e.g. "X", gives Nezaradene.
        Select Case re.cast
            Case String.Empty, "A"
                riadok.Zaradenie = eUctZavZaradenie.Aktíva
            Case "P"
                riadok.Zaradenie = eUctZavZaradenie.Pasíva
            Case "H"
                riadok.Zaradenie = eUctZavZaradenie.Náklady
            Case "K"
                riadok.Zaradenie = eUctZavZaradenie.Výnosy
            Case Else
                riadok.Zaradenie = eUctZavZaradenie.Nezaradene
        End Select

        ' Details are imported right after each row, once per header row, inside the same unit of
        ' work.
        PridajDetailyVykazu(riadok, ImportHelper.TypImp, uow, lPodMikro)
    End Sub

    ''' <summary>
    ''' Starts a nested import of the .dgs file that matches AkyVykaz. A new helper carries the row
    ''' and TypImp, and ImportVykazDetail reads them back from the helper it receives.
    ''' </summary>
    Private Sub PridajDetailyVykazu(ByVal riadok As tUctZavDefiniciaRiadok, ByVal AkyVykaz As Integer, ByVal luow As UnitOfWorkEcoSun, ByVal lPodMikro As Boolean)
        Dim DbfImportHelper As New DbfImportHelper
        Dim suchPodm As String = String.Empty

        If riadok IsNot Nothing Then
            DbfImportHelper.UctZavDefiniciaRiadok = riadok
            DbfImportHelper.TypImp = AkyVykaz

            ' The number is formatted with a fixed culture, so the filter text does not depend on
            ' the machine's regional settings; row 12 gives "Cr=12". With no row the filter stays
            ' empty.
            suchPodm = String.Format("Cr={0}", riadok.CisloRiadku.ToString(CultureInfo.CreateSpecificCulture("en-GB")))
        End If

        Dim temp As String = String.Empty
        ' 10 and 11 pick the plain files and 20 and 21 the M files; any other value leaves temp
        ' empty.
        Select Case AkyVykaz
            Case 10
                temp = String.Format("{0}.dgs", SuvahaSubor)
            Case 11
                temp = String.Format("{0}.dgs", VysledovkaSubor)
            Case 20
                temp = String.Format("{0}.dgs", SuvahaSuborM)
            Case 21
                temp = String.Format("{0}.dgs", VysledovkaSuborM)
        End Select

        ImportDbf(PuCestaCisel, temp, GetType(tUctZavDefiniciaDetail), suchPodm, DbfImportHelper, luow)
        ' The helper is disposed as soon as the nested import ends, because it belongs to this one
        ' row.
        DbfImportHelper.Dispose()
        DbfImportHelper = Nothing
    End Sub

    ''' <summary>
    ''' Takes its row from the helper filled by PridajDetailyVykazu, so it only works inside that
    ''' nested import.
    ''' </summary>
    Private Sub ImportVykazDetail(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal importHelper As DbfImportHelper)
        Dim riadok As tUctZavDefiniciaRiadok = importHelper.UctZavDefiniciaRiadok
        Dim defviazanost As tUctZavDefinicia = riadok.Definicia
        Dim lDetial As Dbf.Import.Suvahap = DajVfpDbf(Of Dbf.Import.Suvahap)(row)
        Dim vDetail As tUctZavDefiniciaDetail = Nothing

        ' A detail is identified by row, account and row range, so a re-run updates it rather than
        ' adding a copy.
        vDetail = uow.FindObject(Of tUctZavDefiniciaDetail)(CriteriaOperator.Parse("Riadok=? and Ucet=? and OdCislaRiadku=? and DoCislaRiadku=?", riadok, lDetial.ucet, lDetial.odcr, lDetial.docr))

        If vDetail Is Nothing Then
            vDetail = New tUctZavDefiniciaDetail(uow)
            vDetail.Riadok = riadok
        End If

        vDetail.Ucet = lDetial.ucet
        If Not String.IsNullOrEmpty(lDetial.hs) Then
            ' The HS reference is set only when the file has a value; otherwise any earlier HS on
            ' an existing detail stays.
            vDetail.HS = DajObjekt(Of tHS)("Cislo", lDetial.hs, uow, True)
        End If

        vDetail.Popis = lDetial.nazov
        vDetail.OdCislaRiadku = lDetial.odcr
        vDetail.DoCislaRiadku = lDetial.docr

        ' Only "-" gives Mínus; "+", empty or any other sign gives plus.
        Select Case lDetial.fcia
            Case "+"
                vDetail.Funkcia = eFunkcia.plus
            Case "-"
                vDetail.Funkcia = eFunkcia.Mínus
            Case Else
                vDetail.Funkcia = eFunkcia.plus
        End Select


        ' Empty aktpas gives Ignorovat, "A" gives Aktiva, and any other value, e.g. "X", gives
        ' Pasiva.
        vDetail.Uplatnit = If(ExtensionsString.IsEmpty(lDetial.aktpas), eUplatnitPodlaZnamienka.Ignorovat,
            If(lDetial.aktpas = "A", eUplatnitPodlaZnamienka.Aktiva, eUplatnitPodlaZnamienka.Pasiva))

        ' "B" gives Brutto, "K" gives Korekcia, and every other value, empty included, gives
        ' Netto.
        vDetail.Stlpec = If(lDetial.stlpec = "B", eUctZavStlpec.Brutto, If(lDetial.stlpec = "K", eUctZavStlpec.Korekcia, eUctZavStlpec.Netto))

    End Sub

    ''' <summary>
    ''' Copies the row's fields into the ImpNetPar held by the helper, so the caller reads them from
    ''' there. It returns without doing anything when the helper or its Parametre is missing or of
    ''' another type.
    ''' </summary>
    Public Sub ImportPUDotNetParamD(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        If ImportHelper Is Nothing Then Exit Sub
        If ImportHelper.Parametre Is Nothing Then Exit Sub
        If TypeOf (ImportHelper.Parametre) Is ImpNetPar Then
            Dim s As Dbf.Import.Dotnetwpu = DajVfpDbf(Of Dbf.Import.Dotnetwpu)(row)
            Dim puParam As ImpNetPar = CType(ImportHelper.Parametre, ImpNetPar)
            puParam.Mesiac = s.mesiac
            puParam.Rok = s.Rok
            puParam.Firma = s.Firma
            puParam.Ico = s.Ico
            puParam.DiskFirma = s.DiskFirma
        End If
    End Sub

    Private Sub DbfImportDruhMajetok()
        zapisLogovyRiadok("Import druhov majetku: " & PuCestaCisel & "\druhim.dbf")
        ' Asset code lists come from the year code-list folder.
        ImportDbf(PuCestaCisel, "druhim.dbf", GetType(tDruhMajetok), "")
    End Sub

    Private Sub DbfImportDruhPohybuMajetok()
        zapisLogovyRiadok("Import druhov pohybu majetku: " & PuCestaCisel & "\priubyt.dbf")
        ImportDbf(PuCestaCisel, "priubyt.dbf", GetType(tDruhPohybuMajetok), "")
    End Sub

    Private Sub DbfImportUctovnaOdpisSkupinaMajetok()
        zapisLogovyRiadok("Import účtovných odpis.skupín: " & PuCestaCisel & "\odpskupu.dbf")
        ImportDbf(PuCestaCisel, "odpskupu.dbf", GetType(tUctovnaOdpisSkupinaMajetok), "")
    End Sub

    Private Sub DbfImportDanovaOdpisSkupinaMajetok()
        zapisLogovyRiadok("Import daňových odpis.skupín: " & PuCestaCisel & "\odpskupd.dbf")
        ImportDbf(PuCestaCisel, "odpskupd.dbf", GetType(tDanovaOdpisSkupinaMajetok), "")
    End Sub

    Private Sub DbfImportOdpisovanyMajetok()
        zapisLogovyRiadok("Import odpisovaného majetku: " & PuCestaSubor & "\zim.dbf")
        ' Asset records come from the year file folder, unlike the code lists above.
        ImportDbf(PuCestaSubor, "zim.dbf", GetType(tOdpisovanyMajetok), "")
    End Sub

    Private Sub DbfImportOstatnyMajetok()
        zapisLogovyRiadok("Import ostatného majetku: " & PuCestaSubor & "\dim.dbf")
        ImportDbf(PuCestaSubor, "dim.dbf", GetType(tOstatnyMajetok), "")
    End Sub

    Private Sub DbfImportParhla()
        zapisLogovyRiadok("Import obchodni partneri: " & PuCestaSubor & "\parhla.dbf")
        ImportDbf(PuCestaSubor, "parhla.dbf", GetType(tOrganizacia), "")
    End Sub

    Private Sub DbfImportBankaPar()
        ' The file name includes RokImp; for example, RokImp 15 gives "bp15.dbf".
        Dim temp As String = "bp" & RokImp.ToString() & ".dbf"
        zapisLogovyRiadok("Import banka param: " & temp)
        ImportDbf(PuCestaCisel, temp, GetType(tBanka), "")
    End Sub

    Private Sub DbfImportPoklPar()
        ' A "*" line in the log separates this import from the previous one.
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import pokl.param: " & PuCestaCisel & "\poklpar.dbf")
        ImportDbf(PuCestaCisel, "poklpar.dbf", GetType(tPokladna), "")
    End Sub

    Private Sub DbfImportPokladna()
        zapisLogovyRiadok("Import pokl.dokl: " & PuCestaSubor & "\pokladna.dbf")
        ImportDbf(PuCestaSubor, "pokladna.dbf", GetType(tPokladnicnyDoklad), "")
    End Sub

    Private Sub DbfImportBanka()
        zapisLogovyRiadok("Import bankove vypisy: " & PuCestaSubor & "\banka.dbf")
        ImportDbf(PuCestaSubor, "banka.dbf", GetType(tBankovyDoklad), "")
    End Sub

    Private Sub DbfImportPredkont()
        ' After initialization ObneDorCesta holds the path read from paruc.dbf.
        zapisLogovyRiadok("Import predkontacie: " & ObneDorCesta & "\predkont.dbf")
        ImportDbf(ObneDorCesta, "predkont.dbf", GetType(tPredkontaciaPU), "")
    End Sub

    Private Sub DbfImportPredkontHB()
        zapisLogovyRiadok("Import predkontacie pre HB: " & ObneDorCesta & "\predk_hb.dbf")
        ImportDbf(ObneDorCesta, "predk_hb.dbf", GetType(tPredkontaciaHB), "")
    End Sub

    Private Sub DbfImportParuc()
        zapisLogovyRiadok("Import nastavení PU: " & PuCestaCisel & "\paruc.dbf")
        ImportDbf(PuCestaCisel, "paruc.dbf", GetType(tNastaveniaPuGlobal), "")
    End Sub

    Private Sub DbfImportParDPH()
        zapisLogovyRiadok("Import nastavení PU: " & PuCestaCisel & "\par_dph.dbf")
        ImportDbf(PuCestaCisel, "par_dph.dbf", GetType(tNastaveniaEcoSunGlobalRocna), "")
    End Sub

    Private Sub DbfImportParem()
        zapisLogovyRiadok("Import nastavení majetku: " & PuCestaCisel & "\parem.dbf")
        ' Same target type as paruc.dbf, so ZapisRiadokPU hands its rows to both settings
        ' importers.
        ImportDbf(PuCestaCisel, "parem.dbf", GetType(tNastaveniaPuGlobal), "")
    End Sub

    Private Sub DbfImportUmiestnenie()
        zapisLogovyRiadok("Import umiestnenie: " & PuCestaCisel & "\umiest.dbf")
        ImportDbf(PuCestaCisel, "umiest.dbf", GetType(tUmiestnenie), "")
    End Sub

    Private Sub DbfImportVozidlo()
        zapisLogovyRiadok("Import motorove vozidlo: " & PuCestaSubor & "\dmv_zim.dbf")
        ImportDbf(PuCestaSubor, "dmv_zim.dbf", GetType(tMotoroveVozidlo), "")
    End Sub

    Public Sub DbfImportDennik()
        ' dennik.dbf in the year file folder wins; otherwise the root file folder is used with the
        ' same filter. The filter is in dBase syntax with [] as string delimiters and drops rows
        ' whose u_obdrok is "9999" or empty.
        If My.Computer.FileSystem.FileExists(Retazce.AddBs(PuCestaSubor) & "dennik.dbf") Then
            ImportDbf(PuCestaSubor, "dennik.dbf", GetType(tDennik), "u_obdrok<>[9999] AND !EMPTY(u_obdrok)")
        Else
            ImportDbf(PuCestaSuborRoot, "dennik.dbf", GetType(tDennik), "u_obdrok<>[9999] AND !EMPTY(u_obdrok)")
        End If
    End Sub

    Public Sub DbfImportDennikPS()
        If My.Computer.FileSystem.FileExists(Retazce.AddBs(PuCestaSubor) & "dennik.dbf") Then
            ' Like DbfImportDennik, but only rows with u_obd "00".
            ImportDbf(PuCestaSubor, "dennik.dbf", GetType(tDennik), "u_obd=[00] AND u_obdrok<>[9999] AND !EMPTY(u_obdrok)")
        Else
            ImportDbf(PuCestaSuborRoot, "dennik.dbf", GetType(tDennik), "u_obd=[00] AND u_obdrok<>[9999] AND !EMPTY(u_obdrok)")
        End If
    End Sub

    Public Sub DbfImportDennik09()
        If My.Computer.FileSystem.FileExists(Retazce.AddBs(PuCestaSubor) & "dennik.dbf") Then
            ' Like DbfImportDennik, but only rows with u_obd "09".
            ImportDbf(PuCestaSubor, "dennik.dbf", GetType(tDennik), "u_obd=[09] AND u_obdrok<>[9999] AND !EMPTY(u_obdrok)")
        Else
            ImportDbf(PuCestaSuborRoot, "dennik.dbf", GetType(tDennik), "u_obd=[09] AND u_obdrok<>[9999] AND !EMPTY(u_obdrok)")
        End If
    End Sub

    Private Sub DbfImportDphDbf()
        zapisLogovyRiadok("Import DPH: " & ObneDorCesta & "\dph.dbf")
        ' Reads from the ObneDorCesta value saved before initialization replaced it, while the
        ' log line shows the replaced path.
        ImportDbf(PuObneDorCesta, "dph.dbf", GetType(tDph), "")
    End Sub

    Private Sub DbfImportSuvaha(ByVal ImportHelper As DbfImportHelper)
        ' TypImp 10 makes ImportVykaz treat the rows as Súvaha. ktorysklad equals the base file
        ' name, so it matches VfpImportSuvaha on a definition created from these constants.
        Dim ems As String = String.Format("{0}.dgm", SuvahaSubor)
        ImportHelper.ktorysklad = SuvahaSubor
        ImportHelper.TypImp = 10
        zapisLogovyRiadok(String.Format("Import súvahy: {0}\{1}", PuCestaCisel, ems))
        ImportDbf(PuCestaCisel, ems, GetType(tUctZavDefinicia), String.Empty, ImportHelper)
    End Sub

    Private Sub DbfImportVysledovka(ByVal ImportHelper As DbfImportHelper)
        Dim ems As String = String.Format("{0}.dgm", VysledovkaSubor)
        ImportHelper.ktorysklad = VysledovkaSubor
        ' TypImp 11 selects Výsledovka and the VfpImportVysledovka lookup, which finds the
        ' definition created by the TypImp 10 pass.
        ImportHelper.TypImp = 11
        zapisLogovyRiadok(String.Format("Import výsledovky: {0}\{1}", PuCestaCisel, ems))
        ImportDbf(PuCestaCisel, ems, GetType(tUctZavDefinicia), String.Empty, ImportHelper)
    End Sub

    Private Sub DbfImportSuvahaM(ByVal ImportHelper As DbfImportHelper)
        Dim ems As String = String.Format("{0}.dgm", SuvahaSuborM)
        ImportHelper.ktorysklad = SuvahaSuborM
        ' TypImp 20 sets lPodMikro in ImportVykaz, which gives the M definition with its own Kod
        ' and TypVykazu.
        ImportHelper.TypImp = 20
        zapisLogovyRiadok(String.Format("Import súvahy: {0}\{1}", PuCestaCisel, ems))
        ImportDbf(PuCestaCisel, ems, GetType(tUctZavDefinicia), String.Empty, ImportHelper)
    End Sub

    Private Sub DbfImportVysledovkaM(ByVal ImportHelper As DbfImportHelper)
        Dim ems As String = String.Format("{0}.dgm", VysledovkaSuborM)
        ImportHelper.ktorysklad = VysledovkaSuborM
        ' TypImp 21 pairs with the TypImp 20 pass through VfpImportVysledovka, like 11 with 10.
        ImportHelper.TypImp = 21
        zapisLogovyRiadok(String.Format("Import výsledovky: {0}\{1}", PuCestaCisel, ems))
        ImportDbf(PuCestaCisel, ems, GetType(tUctZavDefinicia), String.Empty, ImportHelper)
    End Sub


    Public Overrides Sub ImportRiadok(ByVal row As DataRow, ByVal xpoTabulka As Type, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        ' The base handling runs first and the PU dispatch second, for every row; a type without a
        ' Case in ZapisRiadokPU gets only the base handling.
        MyBase.ImportRiadok(row, xpoTabulka, uow, ImportHelper)
        ZapisRiadokPU(row, xpoTabulka, uow, ImportHelper)
    End Sub

End Class
