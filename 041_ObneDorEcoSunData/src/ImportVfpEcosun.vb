Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Dbf.Import

Public Class ImportVfpEcosun
    Inherits ImportVfp
    ''' <summary>
    ''' Folder paths derived in PoInicializacii from Cesta and Rok; the Root variants are built with
    ''' an empty year. DphCestaCisel starts as a marker text and is replaced by ImportParSys with
    ''' DphCestaCiselP or DphCestaCiselJ, depending on which ledger licence is present.
    ''' </summary>
    Public FenrevelCestaRoot, FenrevelCesta, FenrevelCestaSubor, PamCestaSubor, FenrevelCestaCisel, DphCestaCisel, DphCestaCiselP, DphCestaCiselJ, FenrevelCestaSuborRoot As String
    Public FenrevelCestaCiselRoot As String
    Public FenrevelCestaEcosunNetRoot As String
    ''' <summary>
    ''' 520
    ''' </summary>
    Public FenrevelCestaZakaznickeKarty As String
    Public FenrevelObneDorCesta As String
    Public PocetZnakovPodsklad As Integer
    ''' <summary>
    ''' Ak je true, vzstane premiov√° licencia
    ''' </summary>
    Private OstavaPremium As Boolean
    ''' <summary>
    ''' Importuj√∫ sa v≈°etci dod√°vatelia
    ''' </summary>
    Public ImportDododVsetky As Boolean = False
    ''' <summary>
    ''' While True, ImportujRiadok ignores every tPripad row, so order rows read during that import
    ''' do not create or change orders.
    ''' </summary>
    Public BeziImportSZ As Boolean = False

    ''' <summary>
    ''' One VAT period read from OBDPH.DBF: month and year as stored in the table, payer type and
    ''' the period's date range. ImportObdDph collects these into ZoznamObdobiDPH.
    ''' </summary>
    Public Class ObdDPH
        Public Property mes_dph As Decimal
        Public Property rok_dph As Decimal
        Public Property typ_platcu As String
        Public Property datum_od As Date
        Public Property datum_po As Date
    End Class
    ''' <summary>
    ''' Zoznam obdob√≠ DPH
    ''' </summary>
    Public ZoznamObdobiDPH As List(Of ImportVfpEcosun.ObdDPH)
    ''' <summary>
    ''' Created on first use by zapisLogovyRiadok, under the log name "Import_hlavny", and then
    ''' reused for every later log line of this instance.
    ''' </summary>
    Private myLogger As ILogger
    ''' <summary>
    ''' Lookup cache for DajObjekt: one collection per object type, bound to the unit of work that
    ''' created it. DajObjekt replaces or clears entries when a different unit of work arrives, so
    ''' cached objects never cross sessions.
    ''' </summary>
    Private Ciselniky As New Dictionary(Of Type, XPCollectionSun)
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun, lParametre As ImportVfpEcosunParametre)
        MyBase.New(lAplikaciaData, lParametre)
    End Sub

    ''' <summary>
    ''' Must run before any import that uses the paths. AddBs on Cesta comes first, because every
    ''' path below is formed by plain concatenation such as Cesta &amp; "oasisw\" and would lose its
    ''' separator otherwise.
    ''' </summary>
    Public Overrides Sub PoInicializacii()
        Cesta = AddBs(Cesta)

        FenrevelCestaRoot = Cesta & "oasisw\"
        FenrevelCesta = DataRok(FenrevelCestaRoot, Rok)
        FenrevelCestaSubor = DataRokSubor(FenrevelCestaRoot, Rok)
        FenrevelCestaCisel = DataRokCisel(FenrevelCestaRoot, Rok)
        ' Placeholder that names no real folder. NaplnKoeficientyDPH tests for par_dph.DBF under
        ' this value, so VAT coefficients are read from a ledger folder only after ImportParSys
        ' has replaced it.
        DphCestaCisel = "NenapojenePuJu"
        DphCestaCiselP = DataRokCisel(Cesta & "puw\", Rok)
        DphCestaCiselJ = DataRokCisel(Cesta & "juw\", Rok)

        ' Year-independent variants of the same folders (empty year argument). SavePictureFile and
        ' ImportLicencii look for their files under FenrevelCestaCiselRoot, not under the current
        ' year's folder.
        FenrevelCestaSuborRoot = DataRokSubor(FenrevelCestaRoot, String.Empty)
        FenrevelCestaCiselRoot = DataRokCisel(FenrevelCestaRoot, String.Empty)
        FenrevelCestaEcosunNetRoot = DataRokEcosunNet(FenrevelCestaRoot, String.Empty)
        FenrevelCestaZakaznickeKarty = FenrevelCestaRoot & "ShopZakaznikImport\"
        PamCestaSubor = DataRokSubor(Cesta & "pamw\", String.Empty)
    End Sub

    ''' <summary>
    ''' Two steps in a fixed order. Licences are first derived from which application folders exist,
    ''' and then moduly.lic is read with CoRobim set to moduly_lic, so ImportLicencie can refine or
    ''' extend those flags row by row.
    ''' </summary>
    Public Sub ImportLicencii()
        NastavLicenciePodlaAplikacii()
        Dim oDbfImport As New DbfImportHelper()
        Dim lParametre As New ImpNetRozne
        lParametre.CoRobim = eImpNetRozne.moduly_lic
        oDbfImport.Parametre = lParametre
        ' The file is read from the year-independent oasisw code-list folder. Each row arrives in
        ' ImportLicencie through the ImpNetRozne branch of ImportujRiadok.
        ImportDbf(FenrevelCestaCiselRoot, "moduly.lic", GetType(ImpNetRozne), "", oDbfImport)
    End Sub

    ''' <summary>
    ''' 520 - v override
    ''' Nastav√≠ premiovu licenciu
    ''' </summary>
    Public Overridable Sub ImportLicenciiPocet()
    End Sub

    ''' <summary>
    ''' Grants a full Premium licence for each application whose folder exists directly under Cesta,
    ''' matching the folder name case-insensitively. Example: a folder named "PUW" enables AppPU
    ''' with one seat. Without a Cesta, or when the folder is missing, nothing changes and nothing
    ''' is saved.
    ''' </summary>
    Private Sub NastavLicenciePodlaAplikacii()
        If Cesta.IsEmpty Then Exit Sub
        Dim d As New DirectoryInfo(Cesta)
        If Not d.Exists Then Exit Sub
        ' Only direct subfolders are checked. Names other than oasisw, shopw, puw and juw are
        ' ignored, and a licence flag that is already on is never switched off here.
        For Each e As DirectoryInfo In d.GetDirectories
            If e.Name.ToLower = "oasisw" Then
                oAplikaciaData.Licencie.AppFENREVEL = True
                oAplikaciaData.Licencie.AppFENREVELDemo = False
                oAplikaciaData.Licencie.AppFENREVELPocet = 1
                oAplikaciaData.Licencie.AppFENREVELLicencia = eTypLicencieFENREVEL.Premium
                oAplikaciaData.Licencie.ModFENREVELFaktury = True
            End If
            If e.Name.ToLower = "shopw" Then
                oAplikaciaData.Licencie.AppSHOP = True
                oAplikaciaData.Licencie.AppSHOPDemo = False
                oAplikaciaData.Licencie.AppSHOPPocet = 1
                oAplikaciaData.Licencie.AppSHOPLicencia = eTypLicencieSHOP.Premium
            End If
            If e.Name.ToLower = "puw" Then
                oAplikaciaData.Licencie.AppPU = True
                oAplikaciaData.Licencie.AppPUDemo = False
                oAplikaciaData.Licencie.AppPUPocet = 1
                oAplikaciaData.Licencie.AppPULicencia = eTypLicenciePU.Premium
            End If
            If e.Name.ToLower = "juw" Then
                oAplikaciaData.Licencie.AppJU = True
                oAplikaciaData.Licencie.AppJUDemo = False
                oAplikaciaData.Licencie.AppJUPocet = 1
                oAplikaciaData.Licencie.AppJULicencia = eTypLicencieJU.Premium
            End If

        Next
        ' A single save for all folders found, placed after the loop so one directory scan
        ' produces one commit.
        oAplikaciaData.Licencie.SaveAndCommit()

    End Sub

    ''' <summary>
    ''' Napln√≠ zoznam obdob√≠ DPH
    ''' </summary>
    ''' <param name="cesta"></param>
    Protected Sub NaplnObdobiaDPH(ByVal cesta As String)
        ' Loads at most once: an existing list is kept. A missing OBDPH.DBF leaves the list
        ' Nothing, so a later call tries again. The file is read from ObneDorCesta.
        If Not ZoznamObdobiDPH Is Nothing Then Exit Sub
        Dim oDbfImport As New DbfImportHelper()
        Dim lParametre As New ImpNetRozne
        lParametre.CoRobim = eImpNetRozne.obd_dph
        oDbfImport.Parametre = lParametre
        If Not My.Computer.FileSystem.FileExists(AddBs(ObneDorCesta) & "OBDPH.DBF") Then Exit Sub
        ImportDbf(ObneDorCesta, "OBDPH.DBF", GetType(ImpNetRozne), "", oDbfImport)
    End Sub

    ''' <summary>
    ''' Napln√≠ koeficienty pre obdobia DPH
    ''' </summary>
    ''' <param name="cesta"></param>
    Protected Sub NaplnKoeficientyDPH(ByVal cesta As String)
        ' Runs only when DphCestaCisel is set and par_dph.DBF exists there. The cesta parameter is
        ' not used; the folder always comes from DphCestaCisel, which ImportParSys chooses.
        If Not DphCestaCisel Is Nothing Then
            Dim oDbfImport As New DbfImportHelper()
            Dim lParametre As New ImpNetRozne
            lParametre.CoRobim = eImpNetRozne.par_dph
            oDbfImport.Parametre = lParametre
            If Not My.Computer.FileSystem.FileExists(AddBs(DphCestaCisel) & "par_dph.DBF") Then Exit Sub
            ImportDbf(DphCestaCisel, "par_dph.DBF", GetType(ImpNetRozne), "", oDbfImport)
        End If
    End Sub
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="coImp"></param>
    ''' <remarks>
    ''' V override implementujem jednotliv√© importovan√© stoplce
    ''' </remarks>
    Public Overridable Sub Import(coImp As Integer, ImportHelper As DbfImportHelper)

    End Sub
    ''' <summary>
    ''' Importuje sa len jeden riadok
    ''' </summary>
    ''' <param name="cestal"></param>
    ''' <param name="nazovsuboru"></param>
    ''' <param name="lImpPar"></param>
    Public Sub ImportDotNetParam(ByVal cestal As String,
                                 ByVal nazovsuboru As String,
                                 ByRef lImpPar As ImpNetPar)
        ' The caller's ImpNetPar is placed on the helper and then replaced by whatever the helper
        ' holds after ImportDbf. Results written into the parameter during row handling therefore
        ' reach the caller through ByRef.
        Dim oDbfImport As New DbfImportHelper()
        oDbfImport.Parametre = lImpPar
        ImportDbf(cestal, nazovsuboru, GetType(ImpNetPar), "", oDbfImport)
        ' Reassigned after ImportDbf so the caller sees the object the helper ended with, even if
        ' row handling swapped it for another instance.
        lImpPar = oDbfImport.Parametre
    End Sub
    ''' <summary>
    ''' Importuje jednotliv√© polo≈æky
    ''' </summary>
    ''' <param name="coImp"></param>
    ''' <remarks></remarks>
    Sub ImportObneDor(ByVal coImp As eVfpImport)
        ' Once PrerusenyImport is set, every later request is ignored, so a batch of ImportObneDor
        ' calls stops at the first interruption.
        If PrerusenyImport Then Exit Sub
        Select Case coImp
            Case eVfpImport.Dodod
                ' Partners are always imported in the "all" mode here: no key filter and no year
                ' folder. Rows with a nonzero rok12 are therefore imported too.
                DbfImportDodod(ImportModeDdod.OasisDododVsetky, "", False)
            Case eVfpImport.SkupinaPartnerov
                DbfImportSkupObchodPartnerov()
            Case eVfpImport.OrganizacnaJednotka
                DbfImportOrganizacnaJednotk()
            Case eVfpImport.HS
                DbfImportHS()
            Case eVfpImport.UcetSyntetika
                DbfImportUcetSyntetika()
            Case eVfpImport.UcetAnalytika
                DbfImportUcetAnalytika()
            Case eVfpImport.DruhUctDokladu
                DbfImportDruhUctDokladu()
            Case eVfpImport.zakazky
                DbfImportZakazky("", False)
            Case eVfpImport.ju_pohyby
        End Select
    End Sub
    ''' <summary>
    ''' Central dispatcher for DBF rows. The target type passed to ImportDbf chooses the handler.
    ''' For ImpNetRozne the parameter's CoRobim chooses among settings tables, so one target type
    ''' serves many different files.
    ''' </summary>
    Private Sub ImportujRiadok(ByVal row As DataRow,
                                ByVal xpoTabulka As Type,
                                ByVal uow As UnitOfWorkEcoSun,
                                ByVal ImportHelper As DbfImportHelper)
        Select Case xpoTabulka
            Case GetType(tUzivatel)
                ImportUzivatel(row, uow, ImportHelper)
            Case GetType(tOrganizacnaJednotka)
                ImportOrgJed(row, uow)
            Case GetType(tSkupinaPartnerov)
                ImportSkupOd(row, uow)
            Case GetType(tOrganizacia)
                ImportOrganizacie(row, uow, ImportHelper)
            Case GetType(tPrevadzka)
                PridajPrevadzka(row, uow, ImportHelper)
            Case GetType(tOsoba)
                PridajKontakty(row, uow, ImportHelper)
            Case GetType(tBankovyUcet)
                PridajBanUcet(row, uow, ImportHelper)
            Case GetType(tIcdph)
                PridajIcdph(row, uow, ImportHelper)
            Case GetType(tTovarOdberatelZlava)
                ImportTovarOdberatelZlava(row, uow)
            Case GetType(tUcetSyntetika)
                ImportUcetSyntetika(row, uow)
            Case GetType(tHS)
                ImportHS(row, uow)
            Case GetType(tPripad)
                ' Order rows are skipped while BeziImportSZ is True. The uow and helper are still
                ' passed on for every other row type.
                If Not BeziImportSZ Then
                    ImportZakazka(row, uow, ImportHelper)
                End If
            Case GetType(tUcetAnalytika)
                ImportUcetAnalytika(row, uow)
            Case GetType(tDruhUctDokladu)
                ImportDruhUctDokladu(row, uow)
            Case GetType(tSkladovaPozicia)
                ImportSkladovaPozicia(row, uow)
            Case GetType(ImpNetRozne)
                If ImportHelper IsNot Nothing Then
                    If ImportHelper.Parametre IsNot Nothing Then
                        Select Case CType(ImportHelper.Parametre, ImpNetRozne).CoRobim
                            Case eImpNetRozne.instal
                                ' The same instal.dbf row serves two purposes: with Cislo1 equal
                                ' to 23 only the VAT rate fields are copied; otherwise the own
                                ' organisation is created or updated by ImportInstalD.
                                If CType(ImportHelper.Parametre, ImpNetRozne).Cislo1 = 23 Then
                                    ImportSadzbyDPH(row)
                                Else
                                    ImportInstalD(row, uow, ImportHelper)
                                End If
                            Case eImpNetRozne.ucty_ins
                                PridajBanUcet(row, uow, ImportHelper)
                            Case eImpNetRozne.par_sys
                                ImportParSys(row, uow, ImportHelper)
                            Case eImpNetRozne.par_dph
                                ImportPar_dph(row, uow, ImportHelper)
                            Case eImpNetRozne.paruc
                                ImportParuc(row, uow, ImportHelper)
                            Case eImpNetRozne.ju_paruc
                                ImportJuParuc(row, uow, ImportHelper)
                            Case eImpNetRozne.obd_dph
                                ImportObdDph(row, uow, ImportHelper)
                            Case eImpNetRozne.moduly_lic
                                ImportLicencie(row, uow, ImportHelper)
                            Case eImpNetRozne.kluc
                                ImportLicenciePocet(row, uow, ImportHelper)
                        End Select
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Does nothing when the helper is missing. Otherwise it reads the row as Kluc, hands it to the
    ''' overridable NastavPocetLicencii and commits the unit of work, whatever the override changed.
    ''' </summary>
    Private Sub ImportLicenciePocet(row As DataRow, uow As UnitOfWorkEcoSun, importHelper As DbfImportHelper)
        If importHelper Is Nothing Then Exit Sub
        Dim Modul As Kluc
        Modul = DajVfpDbf(Of Kluc)(row)
        NastavPocetLicencii(uow, Modul)
        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' 520 v override
    ''' </summary>
    ''' <param name="uow"></param>
    ''' <param name="Modul"></param>
    Protected Overridable Sub NastavPocetLicencii(uow As UnitOfWorkEcoSun, Modul As Kluc)
    End Sub

    ''' <summary>
    ''' Reads instal.dbf with CoRobim set to instal, so ImportInstalD fills NavratOid and
    ''' NavratText2. It then stores the register text and links the organisation found by that Oid
    ''' as VlastnaOrganizacia. Because ImportInstalD switches the same parameter to ucty_ins for the
    ''' bank accounts, the caller's CoRobim ends up as ucty_ins after this call.
    ''' </summary>
    Public Overridable Sub ImportInstal(ByRef oImpDoNetPar As ImpNetRozne)
        Dim oDbfImport As New DbfImportHelper()

        oImpDoNetPar.CoRobim = eImpNetRozne.instal
        oDbfImport.Parametre = oImpDoNetPar
        ImportDbf(ObneDorCesta, "instal.dbf", GetType(ImpNetRozne), "", oDbfImport)
        ' Settings are reached through oAplikaciaData rather than the import's unit of work. The
        ' organisation is therefore fetched in the settings object's own session before it is
        ' assigned.
        Dim nastaveniaGlobal As tNastaveniaEcoSunGlobal = oAplikaciaData.Nastavenia.Global
        With nastaveniaGlobal
            .ObchodnyRegister = oImpDoNetPar.NavratText2
            ' NavratOid was set by ImportInstalD. If instal.dbf had no row, nothing matches here
            ' and the logo and stamp are not loaded.
            Dim moja As tOrganizacia = CType(.Session, UnitOfWorkEcoSun).FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Oid = ?", oImpDoNetPar.NavratOid))
            If Not moja Is Nothing Then
                .VlastnaOrganizacia = moja
                CType(.VlastnaOrganizacia.Session, UnitOfWorkEcoSun).CommitChanges()
                ' Logo and stamp are read only after the own organisation is linked, because
                ' SavePictureFile commits through VlastnaOrganizacia.Session.
                SavePictureFile("FLOGO", nastaveniaGlobal, "LogoFirmy")
                SavePictureFile("FSTAMP", nastaveniaGlobal, "PeciatkaFirmy")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same read as ImportInstal but with no follow-up work. The caller sets Cislo1 to 23
    ''' beforehand when only the VAT rates should be taken from the row into the mala_/velka_
    ''' fields.
    ''' </summary>
    Public Sub ImportInstalSadzbyDPH(ByRef oImpDoNetPar As ImpNetRozne)
        Dim oDbfImport As New DbfImportHelper()

        oImpDoNetPar.CoRobim = eImpNetRozne.instal
        oDbfImport.Parametre = oImpDoNetPar
        ImportDbf(ObneDorCesta, "instal.dbf", GetType(ImpNetRozne), "", oDbfImport)
    End Sub

    ''' <summary>
    ''' Looks for lFileName with a .JPG extension, then .BMP, in FenrevelCestaCiselRoot, and stores
    ''' the bytes in the property named by lPropertyName. Example: ("FLOGO", …, "LogoFirmy") tries
    ''' FLOGO.JPG, then FLOGO.BMP. If neither exists the property keeps its value.
    ''' </summary>
    Private Sub SavePictureFile(ByVal lFileName As String, ByRef lNastaveniaGlobal As tNastaveniaEcoSunGlobal, ByVal lPropertyName As String)
        Dim file As String = Path.Combine(FenrevelCestaCiselRoot, lFileName & ".JPG")
        Dim fi As New FileInfo(file)
        If Not fi.Exists Then
            file = Path.Combine(FenrevelCestaCiselRoot, lFileName & ".BMP")
            fi = New FileInfo(file)
        End If
        If fi.Exists Then
            lNastaveniaGlobal.SetMemberValue(lPropertyName, Subory.FileToByte(fi.FullName))
            ' An exception from the commit is caught and dropped, so a picture that cannot be
            ' saved does not end ImportInstal.
            Try
                CType(lNastaveniaGlobal.VlastnaOrganizacia.Session, UnitOfWorkEcoSun).CommitChanges()
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Collects one VAT period per row. The list is created on the first row, which lets
    ''' NaplnObdobiaDPH tell from a non-empty list that the file was already read.
    ''' </summary>
    Private Sub ImportObdDph(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim azv As Obdph = Nothing
        If ImportHelper Is Nothing Then Exit Sub
        azv = DajVfpDbf(Of Obdph)(row)
        Dim lParametre As ImpNetRozne = ImportHelper.Parametre
        If ZoznamObdobiDPH Is Nothing Then
            ZoznamObdobiDPH = New List(Of ObdDPH)
        End If
        ' Year and month form the key. A second row for the same pair is ignored, so the first row
        ' read for a period wins.
        Dim ntm As Boolean = ZoznamObdobiDPH.Where(Function(o As ObdDPH) o.rok_dph = azv.rok_dph And o.mes_dph = azv.mes_dph).Any
        If Not ntm Then
            ZoznamObdobiDPH.Add(New ObdDPH With {.rok_dph = azv.rok_dph,
                .mes_dph = azv.mes_dph,
                .typ_platcu = azv.typ_platcu,
                .datum_od = azv.datum_od,
                .datum_po = azv.datum_po})
        End If
    End Sub

    ''' <summary>
    ''' Maps one moduly.lic row to licence and module flags and commits after each row. Level 0 rows
    ''' choose the base application and whether the licence is Premium. Level 1 rows switch on extra
    ''' modules of the oasis application. Rows that are not enabled change nothing except the final
    ''' two flags.
    ''' </summary>
    Private Sub ImportLicencie(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        If ImportHelper Is Nothing Then Exit Sub

        Dim Modul As Moduly
        Modul = DajVfpDbf(Of Moduly)(row)
        Dim lParametre As ImpNetRozne = ImportHelper.Parametre
        ' Uses non-short-circuit And, so Modul.modul and Modul.app are read for every enabled
        ' level 0 row.
        If Modul.zapnuty And Modul.uroven = 0 Then
            ' Premium sticks once set: any enabled base module other than MINI or MINI_FA sets
            ' OstavaPremium, and later MINI rows keep Premium. Example: rows OASIS then MINI give
            ' Premium; a MINI row alone sets AppPremium to False, and a later non-MINI row turns
            ' it back to True.
            If (Modul.modul.ToUpper <> "MINI" And Modul.modul.ToUpper <> "MINI_FA") Or OstavaPremium Then
                uow.AplikaciaDataEcoSun.Licencie.AppPremium = True
                OstavaPremium = True
            Else
                uow.AplikaciaDataEcoSun.Licencie.AppPremium = False
            End If
            Select Case Modul.app.ToLower
                Case "oasis"
                    uow.AplikaciaDataEcoSun.Licencie.AppFENREVEL = True
                    uow.AplikaciaDataEcoSun.Licencie.AppFENREVELDemo = False
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySklad = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyFaktury = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyObj = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyPF = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyZberFA = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySaldo = True
                    ' MINI_FA keeps every oasis module listed above except the stock module, which
                    ' is switched back off.
                    Select Case Modul.modul.ToUpper
                        Case "MINI_FA"
                            uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySklad = False
                    End Select
            End Select
        End If

        'teraz prejdem moduly ˙rovne 1
        If Modul.zapnuty And Modul.uroven = 1 And Modul.app.ToLower = "oasis" Then
            ' Each recognised code switches on its module. VYROBA and KALKULACIA_J both also set
            ' the production licence. SERVIS enables the AppPro licence. Codes that are listed
            ' without a body and unknown codes change nothing.
            Select Case Modul.modul.ToUpper
                Case "EV_OBALOV"
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyObaly = True
                Case "EV_ZAPOZICIE"
                    uow.AplikaciaDataEcoSun.Licencie.ModFENREVELZapozicky = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyZapozicky = True
                Case "REG_POKLADNA"
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyERP = True
                Case "IND_ODB_CENN"
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyIndCenn = True
                Case "TLAC_EAN"
                Case "BRILETOR_OPR", "HLASENIE_BRILETOR"
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyBRILETOR = True
                Case "KALKULACIA_J"
                    uow.AplikaciaDataEcoSun.Licencie.ModFENREVELVyroba = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyKalkulaciaJedal = True
                Case "VYROBA"
                    uow.AplikaciaDataEcoSun.Licencie.ModFENREVELVyroba = True
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyroba = True
                Case "SERVIS"
                    uow.AplikaciaDataEcoSun.Licencie.AppPro = True
                    uow.AplikaciaDataEcoSun.Licencie.AppProDemo = False
                    uow.AplikaciaDataEcoSun.Nastavenia.Global.ProModulyServisnePripady = True
                Case "COLNY_SKLAD"

                Case Else
            End Select
        End If
        ' Evaluated for every row, including disabled ones, so accounting is enabled as soon as
        ' both the oasis and PU licences are on, whichever row or earlier step set them.
        If uow.AplikaciaDataEcoSun.Licencie.AppFENREVEL And uow.AplikaciaDataEcoSun.Licencie.AppPU Then
            uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyUctovanie = True
        End If
        ' Set and committed on every row, so reading even one moduly.lic row marks the licences as
        ' imported.
        uow.AplikaciaDataEcoSun.Licencie.LicencieImportovane = True
        uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Returns spoldir and pods_poc1 to the caller through the shared ImpNetRozne parameter. It
    ''' then copies system switches into the global settings and picks the ledger folder from which
    ''' VAT coefficients are read later.
    ''' </summary>
    Private Sub ImportParSys(row As DataRow, uow As UnitOfWorkEcoSun, importHelper As DbfImportHelper)
        If importHelper Is Nothing Then Exit Sub
        Dim Par_Sys As Par_Sys
        Par_Sys = DajVfpDbf(Of Par_Sys)(row)
        Dim lParametre As ImpNetRozne = importHelper.Parametre
        ' These two return values are written before the early exit below, so the caller gets them
        ' even when the settings part is skipped.
        lParametre.NavratText = Par_Sys.spoldir
        lParametre.Cislo1 = Par_Sys.pods_poc1
        ' When the AZ_prvotny_import_fakt flag is set, settings, module flags and DphCestaCisel
        ' all stay as they were.
        If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt Then Exit Sub
        uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyObaly = Par_Sys.sledobal
        uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacMJ = Par_Sys.sledobal
        uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyKomis = Par_Sys.sledkomis
        uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyKomodity = True
        uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyIntrastat = Par_Sys.intrastat
        uow.AplikaciaDataEcoSun.Nastavenia.Global.Zakazky = Par_Sys.sledzak
        uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVarianty = Par_Sys.podskladak
        uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba = Par_Sys.preo_vprik
        If uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyroba = True
            uow.AplikaciaDataEcoSun.Licencie.ModFenrevelVyrobaRozsirena = True
            uow.AplikaciaDataEcoSun.Licencie.ModFENREVELVyroba = True 'POS12796
        End If
        ' PU takes precedence over JU. With neither licence the marker "ZiadnePuJu" is stored, a
        ' value that names no ledger folder, so NaplnKoeficientyDPH finds no par_dph.DBF there.
        If uow.AplikaciaDataEcoSun.Licencie.AppPU Then
            DphCestaCisel = DphCestaCiselP
        ElseIf uow.AplikaciaDataEcoSun.Licencie.AppJU Then
            DphCestaCisel = DphCestaCiselJ
        Else
            DphCestaCisel = "ZiadnePuJu"
        End If
        uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitVydatNadDispStav = Par_Sys.um_disp
        uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitZaporNaSklade = Par_Sys.um_nula
        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Copies the three VAT coefficients from par_dph into the settings returned for oAplikaciaData
    ''' and commits through that settings object's own unit of work, not through the uow passed in.
    ''' </summary>
    Private Sub ImportPar_dph(row As DataRow, uow As UnitOfWorkEcoSun, importHelper As DbfImportHelper)
        If importHelper Is Nothing Then Exit Sub
        Dim par_dph As Par_dph
        par_dph = DajVfpDbf(Of Par_dph)(row)
        Dim lParametre As ImpNetRozne = importHelper.Parametre
        With uow.AplikaciaDataEcoSun.Nastavenia(oAplikaciaData)
            .KoeficientUseknutNaStotiny = par_dph.koef_zaok
            .KoeficientPriebezny = par_dph.koef_akt
            .KoeficientKoncorocny = par_dph.koef_kon
            .Uow.CommitChanges()
        End With

    End Sub
    ''' <summary>
    ''' Only hands the row's spoldir back through NavratText; nothing is stored in the database.
    ''' </summary>
    Private Sub ImportParuc(row As DataRow, uow As UnitOfWorkEcoSun, importHelper As DbfImportHelper)
        If importHelper Is Nothing Then Exit Sub
        Dim Paruc As Paruc
        Paruc = DajVfpDbf(Of Paruc)(row)
        Dim lParametre As ImpNetRozne = importHelper.Parametre
        lParametre.NavratText = Paruc.spoldir
    End Sub
    ''' <summary>
    ''' JU counterpart of ImportParuc: reads the row as Ju_Paruc and returns spoldir through
    ''' NavratText.
    ''' </summary>
    Private Sub ImportJuParuc(row As DataRow, uow As UnitOfWorkEcoSun, importHelper As DbfImportHelper)
        If importHelper Is Nothing Then Exit Sub
        Dim Paruc As Ju_Paruc
        Paruc = DajVfpDbf(Of Ju_Paruc)(row)
        Dim lParametre As ImpNetRozne = importHelper.Parametre
        lParametre.NavratText = Paruc.spoldir
    End Sub
    ''' <summary>
    ''' Creates or updates the own organisation from an instal.dbf row. The organisation is found by
    ''' the NavratOid already on the parameter, or created with a new Oid. Address, phone and mail
    ''' are linked to it, bank accounts come from ucty_ins.dbf, and the resulting Oid and a summary
    ''' text are returned through the parameter.
    ''' </summary>
    Private Sub ImportInstalD(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        If ImportHelper Is Nothing Then
            Exit Sub
        End If
        If Not TypeOf ImportHelper.Parametre Is ImpNetRozne OrElse ImportHelper.Parametre Is Nothing Then Exit Sub
        Dim lParametre As ImpNetRozne = ImportHelper.Parametre
        Dim info As String = String.Empty
        Dim eMOja As tOrganizacia = Nothing
        ' On a first run NavratOid holds no match, so a new organisation is created. ImportInstal
        ' then uses the Oid returned at the end to link it as VlastnaOrganizacia.
        eMOja = uow.FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Oid = ?", lParametre.NavratOid))
        If eMOja Is Nothing Then
            eMOja = New tOrganizacia(uow)
            lOrginalOID.PridelVlastnikaZaznamu(eMOja)
            eMOja.Oid = Guid.NewGuid()
        End If
        Dim ulicaO As String = String.Empty
        Dim PSC As String = String.Empty
        Dim mesto As String = String.Empty
        Dim m As String = String.Empty

        Dim moja1 As tAdresa
        Dim din As Instal
        din = DajVfpDbf(Of Instal)(row)
        m = din.ifirma
        If Not String.IsNullOrEmpty(m) Then
            eMOja.Nazov = m
            info &= "Firma: " & m & vbCrLf
        End If

        m = din.iico
        If Not String.IsNullOrEmpty(m) Then
            eMOja.ICO = m
            eMOja.IdOrganizacie = m
            info &= "IČO: " & m & vbCrLf
        End If

        m = din.regcis
        If Not String.IsNullOrEmpty(m) Then
            eMOja.ICDPH = m
            ' Only a VAT number longer than two characters and starting with "SK" yields a DIC,
            ' taken as the part after the prefix. Example: "SK1234567890" gives DIC "1234567890";
            ' other prefixes leave DIC unchanged.
            If din.regcis.Length > 2 Then
                If din.regcis.Substring(0, 2) = "SK" Then
                    eMOja.DIC = din.regcis.Substring(2, din.regcis.Length - 2)
                End If
            End If
        End If

        m = din.ean
        If Not String.IsNullOrEmpty(m) Then
            eMOja.EAN = m
        End If

        m = din.iprav_form
        If Not String.IsNullOrEmpty(m) Then
            ' A non-empty iprav_form only acts as a trigger. The legal form copied is the one
            ' already on the current own organisation, and only when this organisation has none
            ' yet.
            Dim prav = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
            If prav IsNot Nothing And eMOja.PravnaForma Is Nothing Then
                eMOja.PravnaForma = uow.GetObjectByOid(Of tPravnaForma)(prav)
                info &= "Pravna forma: " & prav.PravnaFormaKod & " - " & prav.PravnaForma & vbCrLf
            End If

        End If

        Dim o_regist1 As String
        Dim o_regist2 As String
        o_regist1 = (din.o_regist1)
        o_regist2 = (din.o_regist2)
        ' Both register lines are joined with a line break between them into NavratText2, which
        ' ImportInstal stores as ObchodnyRegister. Example: "Line A" and "Line B" give "Line A",
        ' CRLF, "Line B".
        If Not String.IsNullOrEmpty(o_regist1) Or Not String.IsNullOrEmpty(o_regist2) Then
            lParametre.NavratText2 = String.Format("{0}{2}{1}", o_regist1, o_regist2, vbCrLf)
        End If
        If CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing Then
            ' Any value of dan other than "A", including an empty one, marks the company as not a
            ' VAT payer.
            CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NeplatcaDPH = din.dan <> "A"
        End If

        m = din.iulica
        If Not String.IsNullOrEmpty(m) Then
            ulicaO = m
        End If
        m = din.ipsc
        If Not String.IsNullOrEmpty(m) Then
            PSC = m
        End If
        m = din.imesto
        If Not String.IsNullOrEmpty(m) Then
            mesto = m
        End If
        ' An address is reused only when organisation, city, street and postal code all match. Any
        ' change in one of them creates another address, and that one becomes both billing and
        ' postal address.
        moja1 = CType(uow.FindObject(GetType(tAdresa), CriteriaOperator.Parse("Organizacia = ?  and Mesto = ? and Ulica = ? and PSC = ? ", eMOja.Oid, mesto, ulicaO, PSC)), tAdresa)
        If moja1 Is Nothing Then
            moja1 = New tAdresa(uow)
            lOrginalOID.PridelVlastnikaZaznamu(moja1)
        End If
        moja1.Organizacia = eMOja
        eMOja.FakturacnaAdresa = moja1
        eMOja.PostovaAdresa = moja1
        moja1.Ulica = ulicaO
        moja1.PSC = PSC
        moja1.Mesto = mesto

        Dim typ As tTypCisla

        typ = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName} = ? ", eTypCisla.Telefón))
        Dim cislo As String = String.Empty
        m = din.itelef
        If Not String.IsNullOrEmpty(m) Then
            cislo = m
        End If
        Dim tl As tKomunikacneCislo
        ' The phone record is matched by organisation, number and the literal type code in the
        ' criteria. An empty itelef still creates or reuses a record with an empty number, so the
        ' organisation always gets a Telefon object.
        tl = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse($"{tKomunikacneCislo.Fields.Organizacia.PropertyName} = ? AND {tKomunikacneCislo.Fields.Cislo.PropertyName} = ? AND {tKomunikacneCislo.Fields.TypCisla.PropertyName}.{tTypCisla.Fields.TypID.PropertyName} = ?", eMOja, cislo, 1))
        If tl Is Nothing Then
            tl = New tKomunikacneCislo(uow)
            lOrginalOID.PridelVlastnikaZaznamu(tl)

        End If
        tl.Cislo = cislo
        tl.Organizacia = eMOja
        tl.TypCisla = typ
        tl.Popis = "Import Oasis"
        eMOja.Telefon = tl
        typ = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName} = ? ", eTypCisla.Mail))
        Dim mail As String = String.Empty
        m = din.email_i
        If Not String.IsNullOrEmpty(m) Then
            mail = m
        End If
        Dim ml As tKomunikacneCislo
        ml = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse($"{tKomunikacneCislo.Fields.Organizacia.PropertyName} = ? AND {tKomunikacneCislo.Fields.Cislo.PropertyName} = ? AND {tKomunikacneCislo.Fields.TypCisla.PropertyName}.{tTypCisla.Fields.TypID.PropertyName} = ?", eMOja, mail, 4))
        If ml Is Nothing Then
            ml = New tKomunikacneCislo(uow)
            lOrginalOID.PridelVlastnikaZaznamu(ml)
        End If
        ml.Cislo = mail
        ml.Organizacia = eMOja
        ml.TypCisla = typ
        ml.Popis = "Import Oasis"
        eMOja.Mail = ml
        ' Runs before the commit and switches the shared parameter's CoRobim to ucty_ins. The bank
        ' account rows are then handled inside the same unit of work by PridajBanUcet, with this
        ' organisation as their owner.
        PridajBanUctyInstal(eMOja, uow, ImportHelper)
        ' NavratText holds the Firma and IČO lines collected above. NavratOid lets ImportInstal
        ' find this organisation again.
        lParametre.NavratText = info
        lParametre.NavratOid = eMOja.Oid
        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' VAT rates taken from instal.dbf by ImportSadzbyDPH. They are only stored here, and stay zero
    ''' until a row has been read with Cislo1 set to 23.
    ''' </summary>
    Protected mala_dan As Decimal
    Protected mala_d24 As Decimal
    Protected mala_d25 As Decimal
    Protected velka_dan As Decimal
    Protected velka_d24 As Decimal

    ''' <summary>
    ''' Copies the five rate fields of an instal row into the protected fields. No database object
    ''' is touched and nothing is committed.
    ''' </summary>
    Public Sub ImportSadzbyDPH(ByVal row As DataRow)
        Dim ins As Instal
        ins = DajVfpDbf(Of Instal)(row)

        mala_dan = ins.mala_dan
        mala_d24 = ins.mala_d24
        mala_d25 = ins.mala_d25
        velka_dan = ins.velka_dan
        velka_d24 = ins.velka_d24
    End Sub

    ''' <summary>
    ''' pomTyp is carried on the helper's ktorysklad. ImportUzivatel uses it as the prefix of the
    ''' mapping key and to decide whether passwords are decoded, so the same table can be imported
    ''' for different source applications.
    ''' </summary>
    Public Sub DbfImportUzivatelov(ByVal lCestaRoot As String, ByVal KohDbf As String, ByVal pomTyp As String)
        Dim oDbfImport As New DbfImportHelper()
        oDbfImport.ktorysklad = pomTyp
        ImportDbf(lCestaRoot, KohDbf & ".dbf", GetType(tUzivatel), "", oDbfImport)
    End Sub
    ''' <summary>
    ''' Looks up the user mapped under the key typIMP:id_uziva:UZIV, the same prefix and number
    ''' ImportUzivatel records. Without a mapping it returns the currently logged-in user's Oid, so
    ''' callers always get an Oid.
    ''' </summary>
    Public Function DajFoxUzivatelaID(ByVal id_uziva As String, ByVal typIMP As String, ByVal uow As UnitOfWorkEcoSun) As Guid

        Dim uziv As tUzivatel = Nothing
        Dim oidorginal As Guid = lOrginalOID.GetOidOrginal(uow, $"{typIMP}:{id_uziva}:{OriginalOID.HladaneSkupiny.UZIV.ToString}")
        If Not Guid.Empty.Equals(oidorginal) Then
            uziv = lOrginalOID.GetObjectByKey(Of tUzivatel)(uow, oidorginal)
            Return uziv.Oid
        Else
            Return oAplikaciaData.AktualnyUzivatel.Oid
        End If
    End Function

    ''' <summary>
    ''' Creates or finds a user for a row. Source number "0" goes to the existing user whose Id is
    ''' "900"; any other number is matched by login name, case-insensitively. New users get the
    ''' mapped Oid, a password (decoded only for pomTyp "OAU") and a login name. Existing users only
    ''' get Funkcia refreshed.
    ''' </summary>
    Private Sub ImportUzivatel(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        Dim uzv As Uzivatel

        uzv = DajVfpDbf(Of Uzivatel)(row)
        Dim pomTyp As String = ImportHelper.ktorysklad
        Dim nu As tUzivatel
        Dim nuoid As Guid
        Dim admin As Boolean = False
        ' For the number "0" admin is set, so a newly created user keeps the default login name
        ' instead of id_meno.
        If uzv.id_cislo = "0" Then
            nu = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatel.Id)} = ?", "900"))
            admin = True
        Else
            nu = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"Upper({tUzivatel.Fields.LoginMeno.PropertyName}) = ?", uzv.id_meno.ToUpper))
        End If
        Dim nazovBJ As Boolean = False

        If nu Is Nothing Then
            nuoid = Guid.NewGuid
        Else
            nuoid = nu.Oid
        End If
        ' The Oid chosen above is passed with the key pomTyp:id_cislo, and the user is then loaded
        ' by that Oid. If none exists yet, the new user is created with exactly this Oid, which
        ' keeps the mapping key and the object consistent.
        lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.UZIV, pomTyp & ":" & uzv.id_cislo, nuoid, True)
        nu = lOrginalOID.GetObjectByKey(Of tUzivatel)(uow, nuoid)
        uow.AplikacnaLogikaVypnuta = False
        If nu Is Nothing Then
            nu = New tUzivatel(uow)
            lOrginalOID.PridelVlastnikaZaznamu(nu)
            nu.Oid = nuoid
            nu.AplikacnaLogikaVypnuta = False
            Dim heslo As String = String.Empty
            ' Passwords are converted only for pomTyp "OAU", and codering picks the scheme: 0 uses
            ' the fixed per-position shift, any other value uses the keyed stream routine. For
            ' other source types the new user gets an empty password.
            If pomTyp = "OAU" Then
                If uzv.codering = 0 Then
                    heslo = dajHeslozWinVfp(pomTyp, uzv.id_cislo, uzv.id_heslo)
                Else
                    heslo = dajHeslozRc4WinVfp(pomTyp, uzv.id_cislo, uzv.id_heslo)
                End If
            End If
            nu.Heslo = heslo
            nu.OnSavingIdZapis()
            InfoText = "Nový užívateľ: " & nu.LoginMeno & " - " & uzv.id_cislo
            zapisLogovyRiadok(InfoText)
            nu.WriteLog = False
            If Not admin Then
                If Not uzv.id_meno.IsEmpty Then
                    nu.LoginMeno = uzv.id_meno
                End If

            End If

        End If
        ' Runs for new and existing users alike, so Funkcia follows uz_org_jed on every import.
        nu.Funkcia = uzv.uz_org_jed.Trim
        uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Shifts each of the first ten characters of id_heslo down by a fixed amount that depends on
    ''' its position, then trims the result. id_heslo must have at least ten characters; id_cislo
    ''' and pomTyp do not affect the result.
    ''' </summary>
    Private Function dajHeslozWinVfp(ByVal pomTyp As String, ByVal id_cislo As String, ByVal id_heslo As String) As String
        Dim skHeslo As String = String.Empty
        id_cislo = id_cislo.Trim.PadRight(10)

        skHeslo = Chr(Asc(id_heslo(0)) - 104)
        skHeslo &= Chr(Asc(id_heslo(1)) - 2)
        skHeslo &= Chr(Asc(id_heslo(2)) - 121)
        skHeslo &= Chr(Asc(id_heslo(3)) - 75)
        skHeslo &= Chr(Asc(id_heslo(4)) - 18)
        skHeslo &= Chr(Asc(id_heslo(5)) - 77)
        skHeslo &= Chr(Asc(id_heslo(6)) - 39)
        skHeslo &= Chr(Asc(id_heslo(7)) - 115)
        skHeslo &= Chr(Asc(id_heslo(8)) - 5)
        skHeslo &= Chr(Asc(id_heslo(9)) - 88)
        Return skHeslo.Trim
    End Function

    ''' <summary>
    ''' Stream transformation: a 256-entry table is shuffled by the key, then each character of
    ''' PlainTxt is XORed with a table byte chosen while entries keep being swapped. Applying it
    ''' with the same key reverses it. The key is repeated cyclically when shorter than 256
    ''' characters.
    ''' </summary>
    Private Function aRC4Fox(ByVal PlainTxt As String, ByVal Key As String) As String
        Dim a As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim Z As Integer
        Dim answ As String = String.Empty

        ' Both arrays are used from index 1 to 256, so every access adds 1 to the position; index
        ' 0 stays unused.
        Dim Zoz1(0 To 256) As Integer
        Dim Zoz2(0 To 256) As Integer

        a = Key.Length

        For X = 0 To 255

            Zoz1(X + 1) = X
            Zoz2(X + 1) = Asc(Key.Substring((X Mod a + 1) - 1, 1))

        Next

        X = 0
        ' Key scheduling: one pass over all 256 positions, swapping each entry with the one at a
        ' running sum of table and key bytes modulo 256.
        For Y = 0 To 255

            X = (X + Zoz1(Y + 1) + Zoz2(Y + 1)) Mod 256
            Z = Zoz1(Y + 1)
            Zoz1(Y + 1) = Zoz1(X + 1)
            Zoz1(X + 1) = Z

        Next Y

        Dim i As Integer
        Dim j As Integer

        i = 0
        j = 0

        answ = String.Empty
        ' One output character per input character. i and j advance modulo 256, the entries at i
        ' and j are swapped, and the character is XORed with the entry at their sum modulo 256.
        For Y = 0 To PlainTxt.Length - 1

            i = (i + 1) Mod 256
            j = (j + Zoz1(j + 1)) Mod 256

            Z = Zoz1(i + 1)
            Zoz1(i + 1) = Zoz1(j + 1)
            Zoz1(j + 1) = Z

            X = (Zoz1(i + 1) + Zoz1(j + 1)) Mod 256

            Z = Zoz1(X + 1)
            answ = answ & Chr(Z Xor Asc(PlainTxt.Substring(Y, 1)))

        Next Y

        Return answ
    End Function

    ''' <summary>
    ''' The key is a fixed prefix for pomTyp "OAU" followed by the trimmed user number, so every
    ''' user gets a different key. For other types only the number is used.
    ''' </summary>
    Private Function dajHeslozRc4WinVfp(ByVal pomTyp As String, ByVal id_cislo As String, ByVal id_heslo As String) As String
        Dim skHeslo As String = String.Empty
        Dim key As String = String.Empty
        If pomTyp = "OAU" Then
            key = "WOASIS1"
        End If
        skHeslo = aRC4Fox(id_heslo, key & id_cislo.Trim)
        Return skHeslo.Trim
    End Function

    ''' <summary>
    ''' Reuses the instal import's helper: the organisation is placed on it and CoRobim is switched
    ''' so ucty_ins.dbf rows go to PridajBanUcet. The unit of work is passed on so the accounts join
    ''' that organisation's session.
    ''' </summary>
    Private Function PridajBanUctyInstal(ByVal neworg As tOrganizacia, ByVal luow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper) As Boolean
        ImportHelper.Organizacia = neworg
        CType(ImportHelper.Parametre, ImpNetRozne).CoRobim = eImpNetRozne.ucty_ins
        ImportDbf(ObneDorCesta, "ucty_ins.dbf", GetType(ImpNetRozne), "", ImportHelper, luow)

    End Function
    ''' <summary>
    ''' Upserts an accounting document kind by its code. A row with an empty code is stored under
    ''' the code "Prázdny", and also gets a default name when it has none, so repeated empty rows
    ''' all update that one record.
    ''' </summary>
    Private Sub ImportDruhUctDokladu(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim ndruh As Druhd = DajVfpDbf(Of Druhd)(row)
        Dim druh As String = ndruh.druh
        Dim druhdokl As tDruhUctDokladu = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse($"{tDruhUctDokladu.Fields.Druh.PropertyName}=?", druh))
        If druhdokl Is Nothing Then
            druhdokl = New tDruhUctDokladu(uow)
            lOrginalOID.PridelVlastnikaZaznamu(druhdokl)
        End If
        druhdokl.WriteLog = False
        druhdokl.Druh = druh
        druhdokl.Nazov = ndruh.nazov

        If druh.IsEmpty Then
            druhdokl.Druh = "Prázdny"
            If druhdokl.Nazov.IsEmpty Then
                druhdokl.Nazov = "Prázdny druh dokladu"
            End If
        End If

        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Upserts a storage position keyed by ean_sklep, the value stored as Nazov. The building, rack
    ''' and shelf fields are overwritten on each import.
    ''' </summary>
    Private Sub ImportSkladovaPozicia(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)

        Dim sklep As C_sklepo = DajVfpDbf(Of C_sklepo)(row)
        Dim nazov_sklep As String = sklep.ean_sklep
        Dim skladovaPozicia As tSkladovaPozicia = uow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse($"{NameOf(tSkladovaPozicia.Nazov)}=?", nazov_sklep))
        If skladovaPozicia Is Nothing Then
            skladovaPozicia = New tSkladovaPozicia(uow)
            lOrginalOID.PridelVlastnikaZaznamu(skladovaPozicia)
        End If
        skladovaPozicia.WriteLog = False
        skladovaPozicia.Nazov = sklep.ean_sklep
        skladovaPozicia.Popis = sklep.naz_sklep
        skladovaPozicia.Budova = sklep.buda_skl
        skladovaPozicia.Regal = sklep.rega_skl
        skladovaPozicia.Polica = sklep.polic_skl
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Upserts a synthetic account by its number, copying name and the type converted by
    ''' DajTypUctu, and commits after each row.
    ''' </summary>
    Private Sub ImportUcetSyntetika(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)

        Dim uct_sy As Sucty = DajVfpDbf(Of Sucty)(row)

        Dim syntetika As String = uct_sy.s_ucet

        Dim sucet As tUcetSyntetika = uow.FindObject(Of tUcetSyntetika)(CriteriaOperator.Parse($"Ucet=?", syntetika))
        If sucet Is Nothing Then
            sucet = New tUcetSyntetika(uow)
            lOrginalOID.PridelVlastnikaZaznamu(sucet)
        End If
        sucet.WriteLog = False
        sucet.Ucet = syntetika
        sucet.Nazov = uct_sy.nazov
        sucet.Typ = DajTypUctu(uct_sy.typ)
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Upserts an analytic account by number. Each "A" flag in the row becomes a Boolean, the cost
    ''' centre and synthetic account are linked, and the unit of work is committed.
    ''' </summary>
    Private Sub ImportUcetAnalytika(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)


        Dim uct_ana As Ucos = DajVfpDbf(Of Ucos)(row)

        Dim analytika As String = uct_ana.Ucet
        Dim iba_saldo_A As Boolean = IIf(uct_ana.saldo.ToUpper = "A", True, False)
        Dim iba_cud_mena As Boolean = IIf(uct_ana.zahrmena.ToUpper = "A", True, False)
        Dim iba_hs As Boolean = IIf(uct_ana.hs.ToUpper = "A", True, False)
        Dim iba_nezapojeny_do_dph As Boolean = IIf(uct_ana.nedanovenv.ToUpper = "A", True, False)
        ' Accounts whose number starts with "343" are marked for the VAT agenda. Example: "343100"
        ' sets AgendaDPH; "311100" does not.
        Dim iba_uctovna_ZS As Boolean = IIf(Left(uct_ana.Ucet.ToUpper, 3) = "343", True, False)
        Dim au As tUcetAnalytika = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"Ucet=?", analytika))
        If au Is Nothing Then
            au = New tUcetAnalytika(uow)
            lOrginalOID.PridelVlastnikaZaznamu(au)
        End If
        au.WriteLog = False
        au.Ucet = analytika
        au.Nazov = uct_ana.nazov
        ' An empty account number is stored as "000", so every such row updates the same record.
        If analytika.IsEmpty Then
            au.Ucet = "000"
            If au.Nazov.IsEmpty Then
                au.Nazov = "Prázdny účet"
            End If
        End If
        au.Typ = DajTypUctu(uct_ana.typ)
        au.HS = DajObjekt(Of tHS)("Cislo", uct_ana.stredisko, uow)
        au.Saldo = iba_saldo_A
        au.CudziaMena = iba_cud_mena
        au.SledovatHS = iba_hs
        au.NedanoveNV = iba_nezapojeny_do_dph
        au.AgendaDPH = iba_uctovna_ZS
        ' The synthetic account is the one whose number is the first three characters of the
        ' analytic account. If missing it is created from this account's name and type; see
        ' GetSyntetika.
        au.Syntetika = GetSyntetika(uow, au)
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Priprav√≠ ry p√∫vodn√° met√≥da z OASISu
    ''' </summary>
    ''' <param name="lakyrok"></param>
    ''' <returns></returns>
    Public Shared Function PripravRok(ByVal lakyrok As String, ByVal lPopis As String, ByVal oAplikaciaData As AplikaciaData, ByVal aplikacia As eAplikaciaTyp) As Boolean
        ' Ensures an accounting year exists for lakyrok and marks how that application's data
        ' starts the year. The year is matched by the year of Zaciatok. A new year runs from 1
        ' January to 31 December. Returns True only when a new year was created, so an existing
        ' year gives False even though its initialisation mode is updated.
        If String.IsNullOrEmpty(lakyrok) Then Return False
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim drok As tUctovnyRok
        Dim pocet As Integer = 0
        Dim rok As String = lakyrok
        If Not String.IsNullOrEmpty(rok) Then
            ' InTransaction evaluation also finds years created but not yet committed in this unit
            ' of work.
            drok = uow.FindObject(Of tUctovnyRok)(DevExpress.Xpo.PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"GetYear({tUctovnyRok.Fields.Zaciatok.PropertyName})=?", CInt(rok)))
            If drok Is Nothing Then
                drok = New tUctovnyRok(uow)
                drok.Nazov = rok
                drok.Popis = "OASIS ROK " & rok
                drok.Zaciatok = New Date(CInt(rok), 1, 1)
                drok.Koniec = New Date(CInt(rok), 12, 31)
                pocet += 1
            End If
            If aplikacia = eAplikaciaTyp.OASIS Then
                drok.InicializaciaFENREVEL = eInicializaciaRoka.ZostatkyNaSklade
            ElseIf aplikacia = eAplikaciaTyp.PUC Then
                drok.InicializaciaPU = eInicializaciaRoka.PoziciaUctuJeUzatvorena
            ElseIf aplikacia = eAplikaciaTyp.JUC Then
                drok.InicializaciaJU = eInicializaciaRoka.PoziciaUctuJeUzatvorena
            End If
            uow.CommitChanges()
        End If
        uow.Disconnect()
        uow.Dispose()
        ' The unit of work is disconnected and disposed before returning, so no object from it may
        ' be used by the caller.
        Return pocet > 0
    End Function
    ''' <summary>
    ''' Daj zoznam rokov
    ''' </summary>
    ''' <param name="CestaAppRoot">
    '''  Cesta na √∫rovni oasisw, puw, juw..
    '''  </param>
    ''' <returns>
    ''' Rok
    ''' Popis ( Aktu√°lny rok/Star√Ω rok )
    ''' Cesta
    ''' </returns>
    Public Function DajZoznamRokov(ByVal CestaAppRoot As String, ByVal aktualnyrok As String) As DataTable
        ' Lists the years available under an application folder. The first row is always the
        ' current year with the folder itself. Each subfolder named ROK plus a four-digit year
        ' between 2000 and 2100 that contains both CISEL and SUBOR subfolders adds an old-year
        ' row. Example: "rok2021" with both subfolders gives ("2021", "Starý rok", its full path).
        Dim DataTable As New DataTable
        DataTable.Columns.Add(New DataColumn("Rok", GetType(String)))
        DataTable.Columns.Add(New DataColumn("Popis", GetType(String)))
        DataTable.Columns.Add(New DataColumn("Cesta", GetType(String)))
        ' The sort applies only to DefaultView. Rows are returned in insertion order, with the
        ' current year first.
        DataTable.DefaultView.Sort = "Rok  DESC"
        Dim Rok As String = String.Empty
        Dim di As DirectoryInfo = New DirectoryInfo(CestaAppRoot)
        Dim NazovSubSor As String = String.Empty
        ' The current year row is added without checking the folder. GetDirectories below still
        ' needs CestaAppRoot to exist.
        DataTable.Rows.Add(aktualnyrok, "Aktuálny rok", di.FullName)
        For Each d As DirectoryInfo In di.GetDirectories
            NazovSubSor = d.Name
            Rok = String.Empty
            If Not String.IsNullOrEmpty(NazovSubSor) Then
                ' Exactly seven characters: three for the prefix, which is compared
                ' case-insensitively, and four for the year. Names such as "ROK20211" are skipped.
                If NazovSubSor.Length = 7 Then
                    If NazovSubSor.Substring(0, 3).ToUpper = "ROK" Then
                        Rok = NazovSubSor.Substring(3, 4)

                        If (CInt(Rok) < 2000) Or (CInt(Rok) > 2100) Then Rok = String.Empty
                    End If
                End If
                If Not String.IsNullOrEmpty(Rok) Then 'Pokraƒçujem len v pr√≠pad√°ch, kedy je nazov z t√Ωmto u≈æ osekan√Ω rok
                    Dim DocumentsDir As String = Retazce.AddBs(Retazce.AddBs(CestaAppRoot) & NazovSubSor)
                    Dim DriveInfo As New DirectoryInfo(DocumentsDir)
                    Dim FolderName As String
                    Dim CountOk As Integer = 0
                    ' Counting stops once both required subfolders have been seen. A year folder
                    ' missing either one is dropped.
                    For Each dir As DirectoryInfo In DriveInfo.GetDirectories
                        FolderName = dir.Name.ToUpper
                        If FolderName.Equals("CISEL") Then
                            CountOk += 1
                        ElseIf FolderName.Equals("SUBOR") Then
                            CountOk += 1
                        End If
                        If CountOk = 2 Then Exit For
                    Next
                    If Not CountOk = 2 Then
                        Rok = String.Empty
                    End If
                End If
                If Not String.IsNullOrEmpty(Rok) Then 'Pokraƒçujem len v pr√≠pad√°ch, kedy je nazov z t√Ωmto u≈æ osekan√Ω rok
                    DataTable.Rows.Add(Rok, "Starý rok", d.FullName)
                End If
            End If
        Next
        Return DataTable
    End Function
    ''' <summary>
    ''' Creates or updates a product-group discount for the customer with the row's z_r1. Rows
    ''' without z_r1 or product group are skipped. When no organisation has that z_r1, the row is
    ''' only written to the "tovarovoOdbZlavy" log and nothing is created.
    ''' </summary>
    Protected Sub ImportTovarOdberatelZlava(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim zlava As Cis_Tz = DajVfpDbf(Of Cis_Tz)(row)
        If zlava.z_r1.IsEmpty Or zlava.matskup.IsEmpty Then
            Exit Sub
        End If
        Dim zakaznik As tOrganizacia

        zakaznik = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("z_r1=?", zlava.z_r1))
        ' The unit of work is still committed on this path, so changes left pending by earlier
        ' rows are saved.
        If zakaznik Is Nothing Then
            zapisLogovyRiadok("*")
            Using mylogger As IFileLogger = Logger.GetLogger(uow.AplikaciaData, "tovarovoOdbZlavy")
                mylogger.ReportInfo("* Neimportujem tovarovo-odberateľskú zľavu: " & zlava.percento.ToString & "  skupina " & zlava.matskup & " pre  " & zlava.z_r1)
            End Using
            zapisLogovyRiadok(InfoText)
            uow.CommitChanges()
        Else
            Dim oTovarOdberiZlava As tTovarOdberatelZlava

            oTovarOdberiZlava = uow.FindObject(Of tTovarOdberatelZlava)(CriteriaOperator.Parse("Organizacia.z_r1=? and KartaSkupina.Skupina=?", zlava.z_r1, zlava.matskup))
            If oTovarOdberiZlava Is Nothing Then
                oTovarOdberiZlava = New tTovarOdberatelZlava(uow)
            End If
            oTovarOdberiZlava.WriteLog = False
            oTovarOdberiZlava.KartaSkupina = Me.DajObjekt(Of tKartaSkupina)("Skupina", zlava.matskup, uow, True)
            oTovarOdberiZlava.Organizacia = Me.DajObjekt(Of tOrganizacia)(uow, CriteriaOperator.Parse("z_r1=?", zlava.z_r1))
            oTovarOdberiZlava.Zlava = zlava.percento
            ' Price levels 2 to 7 shift down by one into CenovaHladina. Example: za_aku 3 becomes
            ' 2. Any other value means the price level is left unchanged.
            If zlava.za_aku >= 2 And zlava.za_aku <= 7 Then
                oTovarOdberiZlava.CenovaHladina = CInt(zlava.za_aku - 1)
            Else
                oTovarOdberiZlava.CenovaHladina = eCenovaHladina.Nemeniť_cenovú_hladinu
            End If
            zapisLogovyRiadok("*")
            InfoText = "Nová tovarovo-odberateľská zľava: " & oTovarOdberiZlava.KartaSkupina?.Skupina & " -  " & oTovarOdberiZlava.Organizacia?.Nazov

            zapisLogovyRiadok(InfoText)
            uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Upserts a case of type Zákazka keyed by the order number. New orders are logged only when
    ''' HladanaCzak is empty, so single lookups from PridelZakazku stay quiet. The uow is not
    ''' committed here.
    ''' </summary>
    Private Sub ImportZakazka(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        Dim skoxid As Boolean = False
        Dim zakaz As Zakaz
        zakaz = DajVfpDbf(Of Zakaz)(row)

        Dim czak As String = zakaz.czak
        Dim nazov As String = zakaz.nazov

        Dim moja As tPripad = uow.FindObject(Of tPripad)(CriteriaOperator.Parse($"{tPripad.Fields.Cislo.PropertyName}=?", czak))
        If moja Is Nothing Then
            moja = New tPripad(uow)
            lOrginalOID.PridelVlastnikaZaznamu(moja)
            If Not ImportHelper Is Nothing Then
                If String.IsNullOrEmpty(ImportHelper.HladanaCzak) Then
                    InfoText = String.Format("Nova zakázka č:{0}  Názov:{1}", czak, nazov)
                    ImportPriebeh(InfoText)
                    zapisLogovyRiadok(InfoText)
                End If
            End If

        End If
        moja.WriteLog = False
        moja.Cislo = czak
        moja.Popis = nazov
        ZapisPoznamku("Poznamka", moja, zakaz.popis)
        moja.DatumOtvorenia = zakaz.dat_zac
        moja.DatumUzavretia = zakaz.dat_kon
        moja.Datum = zakaz.dat_zac
        ' Any closing date later than Date.MinValue marks the order as finished. An empty date
        ' leaves Dokoncene as it was.
        If moja.DatumUzavretia > Date.MinValue Then
            moja.Dokoncene = True
        End If
        ' The customer is found through DajObjekt by the order's z_r1_axy. If none matches,
        ' Organizacia becomes Nothing.
        moja.Organizacia = Me.DajObjekt(Of tOrganizacia)(uow, CriteriaOperator.Parse("z_r1=?", zakaz.z_r1_axy))
        moja.Miesto = zakaz.miesto_zak
        moja.Popis2 = zakaz.miesto_zak
        moja.SledovatAkoZakazku = True
        moja.Typ = eTypPripadu.Zákazka
        If skoxid And Not zakaz.zodpov.Trim.IsEmpty And moja.Zodpovedny Is Nothing Then
            Using uuow As New UnitOfWorkEcoSun(uow.AplikaciaData)
                Dim uzivatel = uuow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Contains(Upper(LoginMeno),?)", zakaz.zodpov.Trim.ToUpper))
                If uzivatel Is Nothing Then
                    uzivatel = New tUzivatel(uuow)
                    uzivatel.Oid = Guid.NewGuid
                    uzivatel.LoginMeno = zakaz.zodpov.Trim.ToUpper
                    uzivatel.Priezvisko = zakaz.zodpov.Trim.ToUpper
                    uuow.CommitChanges()
                End If
            End Using

        End If
        ' In the Qualatra variant the responsible person is searched among persons with Funkcia
        ' "P", which ImportOrganizacie creates. The name also replaces Miesto.
        If oAplikaciaData.SpolocneAppData.Qualatra Then
            If zakaz.zodpov.Trim.IsEmpty Then

            Else
                moja.ZiskalOsoba = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"Contains({tOsoba.Fields.Priezvisko.PropertyName},?) And {tOsoba.Fields.Funkcia.PropertyName}=?", zakaz.zodpov.Trim, "P"))
                moja.Miesto = zakaz.zodpov.Trim
            End If

        End If

    End Sub
    ''' <summary>
    ''' Upserts a cost centre by its number and logs new ones. An empty number is stored as
    ''' "Prázdne", so all empty rows share one record. The uow is not committed here.
    ''' </summary>
    Private Sub ImportHS(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)

        Dim sklep As Hs = DajVfpDbf(Of Hs)(row)
        Dim HSCislo As String = sklep.hs
        Dim HSNazov As String = sklep.nazov

        Dim HS As tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{tHS.Fields.Cislo.PropertyName}=?", HSCislo))
        If HS Is Nothing Then
            HS = New tHS(uow)
            lOrginalOID.PridelVlastnikaZaznamu(HS)
            InfoText = String.Format("Nove HS č:{0}  Názov:{1}", HSCislo, HSNazov)
            ImportPriebeh(InfoText)
            zapisLogovyRiadok(InfoText)
        End If
        HS.WriteLog = False

        HS.Cislo = HSCislo
        HS.Nazov = HSNazov

        If HSCislo.IsEmpty Then
            HS.Cislo = "Prázdne"
            If HSNazov.IsEmpty Then
                HS.Nazov = "Prázdne HS"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Maps the one-letter card type of the source data to eTypKarty. Unknown letters, as well as
    ''' "I", give Ine.
    ''' </summary>
    Public Function DajTypKarty(ByVal lTypvfpKarty As String) As eTypKarty
        Dim lTypPomKarty As eTypKarty = eTypKarty.Ine
        Select Case lTypvfpKarty
            Case "I"
                lTypPomKarty = eTypKarty.Ine
            Case "T"
                lTypPomKarty = eTypKarty.Tovar
            Case "M"
                lTypPomKarty = eTypKarty.Materiál
            Case "X"
                lTypPomKarty = eTypKarty.Neskladová
            Case "O"
                lTypPomKarty = eTypKarty.Obal
            Case "K"
                lTypPomKarty = eTypKarty.Komis
        End Select
        Return lTypPomKarty
    End Function

    ''' <summary>
    ''' Entry point for rows read by ImportDbf; it forwards everything to ImportujRiadok unchanged.
    ''' </summary>
    Public Overrides Sub ImportRiadok(row As DataRow, xpoTabulka As Type, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        ImportujRiadok(row, xpoTabulka, uow, ImportHelper)

    End Sub
    ''' <summary>
    ''' Shared variant of GetAnalytika that searches through DataSpolFun.GetObject instead of the
    ''' instance cache. An empty number returns Nothing. A missing account is created with the admin
    ''' as owner and linked to its synthetic account, but is not committed.
    ''' </summary>
    Public Shared Function SGetAnalytika(ByVal uow As UnitOfWorkEcoSun, ByVal HladanyUcet As String) As tUcetAnalytika
        If HladanyUcet.IsEmpty Then
            Return Nothing
        End If
        Dim au As tUcetAnalytika
        au = DataSpolFun.GetObject(Of tUcetAnalytika)("Ucet", HladanyUcet, uow)
        If au Is Nothing Then
            Dim nieanalytika As New tUcetAnalytika(uow)
            nieanalytika.VlastnikZaznamu = uow.AplikaciaData.AdminOid
            nieanalytika.WriteLog = False
            nieanalytika.Ucet = HladanyUcet
            nieanalytika.Syntetika = ImportVfpEcosun.SGetSyntetika(uow, nieanalytika)
            au = nieanalytika
        End If
        Return au
    End Function

    ''' <summary>
    ''' Finds the synthetic account named by the first three characters of the analytic number and
    ''' creates it from the analytic account's name and type if missing. The analytic account is
    ''' linked here only when a new one is created.
    ''' </summary>
    Public Shared Function SGetSyntetika(ByVal uow As UnitOfWorkEcoSun, ByVal au As tUcetAnalytika) As tUcetSyntetika
        Dim Syntetika As tUcetSyntetika
        Syntetika = DataSpolFun.GetObject(Of tUcetSyntetika)("Ucet", Left(au.Ucet, 3), uow)
        If Syntetika Is Nothing Then
            Syntetika = New tUcetSyntetika(uow)
            Syntetika.VlastnikZaznamu = uow.AplikaciaData.AdminOid
            Syntetika.Ucet = Left(au.Ucet, 3)
            Syntetika.Nazov = au.Nazov
            Syntetika.Typ = au.Typ
            au.Syntetika = Syntetika
        End If
        Return Syntetika
    End Function

    ''' <summary>
    ''' Instance version that searches through the cached DajObjekt. An unknown analytic account is
    ''' created with the admin as owner, logging off, and its synthetic account attached; nothing is
    ''' committed.
    ''' </summary>
    Public Function GetAnalytika(ByVal uow As UnitOfWorkEcoSun, ByVal HladanyUcet As String) As tUcetAnalytika
        If HladanyUcet.IsEmpty Then
            Return Nothing
        End If
        Dim au As tUcetAnalytika
        au = Me.DajObjekt(Of tUcetAnalytika)("Ucet", HladanyUcet, uow)
        If au Is Nothing Then
            Dim nieanalytika As New tUcetAnalytika(uow)
            nieanalytika.VlastnikZaznamu = uow.AplikaciaData.AdminOid
            nieanalytika.WriteLog = False
            nieanalytika.Ucet = HladanyUcet
            nieanalytika.Syntetika = GetSyntetika(uow, nieanalytika)
            au = nieanalytika
        End If
        Return au
    End Function

    ''' <summary>
    ''' Example: analytic account "311100" maps to synthetic "311". When "311" is missing it is
    ''' created with the analytic account's name and type and linked to it; an existing one is
    ''' returned without linking.
    ''' </summary>
    Public Function GetSyntetika(ByVal uow As UnitOfWorkEcoSun, ByVal au As tUcetAnalytika) As tUcetSyntetika
        Dim Syntetika As tUcetSyntetika
        Syntetika = Me.DajObjekt(Of tUcetSyntetika)("Ucet", Left(au.Ucet, 3), uow)
        If Syntetika Is Nothing Then
            Syntetika = New tUcetSyntetika(uow)
            Syntetika.VlastnikZaznamu = uow.AplikaciaData.AdminOid
            Syntetika.Ucet = Left(au.Ucet, 3)
            Syntetika.Nazov = au.Nazov
            Syntetika.Typ = au.Typ
            au.Syntetika = Syntetika
        End If
        Return Syntetika
    End Function
    ''' <summary>
    ''' The account code lists come from ObneDorCesta, not from the year folder, and are read
    ''' without a filter or helper.
    ''' </summary>
    Private Sub DbfImportUcetSyntetika()
        zapisLogovyRiadok("&WImport syntetických účtov: " & ObneDorCesta & "\sucty.dbf")
        ImportDbf(ObneDorCesta, "sucty.dbf", GetType(tUcetSyntetika), "")
    End Sub


    Private Sub DbfImportUcetAnalytika()
        zapisLogovyRiadok("&WImport analytických účtov: " & ObneDorCesta & "\ucos.dbf")
        ImportDbf(ObneDorCesta, "ucos.dbf", GetType(tUcetAnalytika), "")
    End Sub
    Private Sub DbfImportHS()
        zapisLogovyRiadok("&WImport hosp.stredísk: " & ObneDorCesta & "\HS.dbf")
        ImportDbf(ObneDorCesta, "HS.dbf", GetType(tHS), "")
    End Sub
    Private Sub DbfImportDruhUctDokladu()
        zapisLogovyRiadok("&WImport druhov účtovných dokladov: " & ObneDorCesta & "\druhd.dbf")
        ImportDbf(ObneDorCesta, "druhd.dbf", GetType(tDruhUctDokladu), "")
    End Sub
    ''' <summary>
    ''' Imports orders from zakaz.dbf, either all of them or only the one numbered lHladanaCzak,
    ''' from the base folder or, with HladajVRoku, from the year folder. The helper's HladanaCzak
    ''' tells ImportZakazka whether to log new orders.
    ''' </summary>
    Public Sub DbfImportZakazky(ByVal lHladanaCzak As String, ByVal HladajVRoku As Boolean)
        Dim oDbfImport As New DbfImportHelper()

        oDbfImport.TypImp = 4
        Dim WhereString As String = String.Empty
        oDbfImport.HladanaCzak = lHladanaCzak
        Dim czakstr As String = String.Empty
        Dim cesta As String

        If Not HladajVRoku Then
            cesta = ObneDorCesta
        Else
            cesta = ObneDorRokCesta
        End If

        ' The order number is turned into a filter expression by DajVyrazPreHladanie. Only a
        ' filtered import writes the log line below.
        If Not String.IsNullOrEmpty(lHladanaCzak) Then
            czakstr = $" czak={DajVyrazPreHladanie(lHladanaCzak)}"
        End If
        If Not String.IsNullOrEmpty(czakstr) Then
            WhereString &= czakstr
            zapisLogovyRiadok("&WImport zákaziek: " & ObneDorCesta & "\zakaz.dbf")
        End If
        ImportDbf(cesta, "zakaz.dbf", GetType(tPripad), WhereString, oDbfImport)

    End Sub

    ''' <summary>
    ''' Organisational units come from the current year's oasisw code-list folder.
    ''' </summary>
    Private Sub DbfImportOrganizacnaJednotk()
        zapisLogovyRiadok("&WImport organizačných jednotiek: " & FenrevelCestaCisel & "\CIS_ORJ.dbf")
        ImportDbf(FenrevelCestaCisel, "CIS_ORJ.dbf", GetType(tOrganizacnaJednotka), "")
    End Sub

    ''' <summary>
    ''' Only in the Rallevik variant, and only for mark "V": the partner becomes a supplier with
    ''' contact source "Výrobca", which is created with number 100 when missing.
    ''' </summary>
    Private Sub NastavRallevikZdrojVyrobca(uow As UnitOfWorkEcoSun, NovaOrganizacia As tOrganizacia, oznacTypPartnera As String)
        If oAplikaciaData.SpolocneAppDataEcosun.Rallevik Then
            If oznacTypPartnera = "V" Then
                NovaOrganizacia.TypPartnera = EnumTypPartnera.Dodavatel
                Dim NazovZdroja As String
                NazovZdroja = "Výrobca"
                NovaOrganizacia.ZdrojKontaktu = uow.FindObject(Of tZdrojKontaktu)(CriteriaOperator.Parse("Zdroj= ?", NazovZdroja))
                If NovaOrganizacia.ZdrojKontaktu Is Nothing Then
                    Dim ZdrojKontaktu As New tZdrojKontaktu(uow) With {.Cislo = 100, .Zdroj = NazovZdroja}
                    NovaOrganizacia.ZdrojKontaktu = ZdrojKontaktu
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Updates an existing organisation from a DODOD row. Each simple field is assigned only when
    ''' it differs. The category, partner type, legal form, unit, group, register and address
    ''' follow. Branches, bank accounts, contacts, VAT numbers and, for the Obvofen variant,
    ''' discounts are then read from their own tables filtered by z_r1. The unit of work is
    ''' committed at the end.
    ''' </summary>
    Private Sub AktualizujKontaktzDodod(limpuow As UnitOfWorkEcoSun, NovaOrganizacia As tOrganizacia, lDodod As Dodod)
        If lDodod Is Nothing Then Exit Sub

        ' The comparison before each assignment keeps unchanged properties untouched, so only real
        ' differences reach the object.
        If NovaOrganizacia.Neplatny <> CBool(lDodod.neplatny) Then
            NovaOrganizacia.Neplatny = CBool(lDodod.neplatny)
        End If
        If NovaOrganizacia.Nazov <> lDodod.firma Then
            NovaOrganizacia.Nazov = lDodod.firma
        End If
        If NovaOrganizacia.IdOrganizacie <> lDodod.ucet Then
            NovaOrganizacia.IdOrganizacie = lDodod.ucet
        End If
        If NovaOrganizacia.ICO <> lDodod.ico Then
            NovaOrganizacia.ICO = lDodod.ico
        End If
        If NovaOrganizacia.ICDPH <> lDodod.regcis Then
            NovaOrganizacia.ICDPH = lDodod.regcis
        End If
        If NovaOrganizacia.DIC <> lDodod.dod_dic Then
            NovaOrganizacia.DIC = lDodod.dod_dic
        End If

        If NovaOrganizacia.EswID <> lDodod.ean Then
            NovaOrganizacia.EswID = lDodod.ean
        End If
        If NovaOrganizacia.z_r1 <> lDodod.z_r1 Then
            NovaOrganizacia.z_r1 = lDodod.z_r1
        End If

        If Not NovaOrganizacia.Oasis Then

            NovaOrganizacia.Oasis = True
            NovaOrganizacia.AktualizujDodod = True
        End If

        Dim oznac As String
        oznac = lDodod.oznac

        ' DajOznacCely turns the mark into a category name: "O" and "D" use resource texts,
        ' anything else becomes "Dod./Odb.". The category is changed only when ObneDorDat is set,
        ' and a category named "D" is kept as it is.
        oznac = DajOznacCely(oznac).ToString
        If ObneDorDat Then
            If NovaOrganizacia.Kategoria1 IsNot Nothing Then
                If NovaOrganizacia.Kategoria1.Nazov <> "D" AndAlso NovaOrganizacia.Kategoria1.Nazov <> oznac Then

                    NovaOrganizacia.Kategoria1 = DatoveFunkcieEcosun.GetKategoriaKontaktu1ByNazov(oznac, limpuow, True)
                End If
            Else
                NovaOrganizacia.Kategoria1 = DatoveFunkcieEcosun.GetKategoriaKontaktu1ByNazov(oznac, limpuow, True)
            End If

        End If

        Dim oznaczT As String
        Dim fyz_os As String
        Dim org_jed As String
        Dim skupod As String
        oznaczT = lDodod.oznac
        fyz_os = lDodod.fyz_os
        org_jed = lDodod.org_jed
        skupod = lDodod.skupod

        ' Unknown marks give Odberatel and Právnický. Mark "B" is then forced to Spolu with
        ' NezdanOsoba_Obcan, whatever the fyz_os field says.
        Dim newtytyp As EnumTypPartnera = DajTypPartneraEnum(oznaczT)
        If NovaOrganizacia.TypPartnera <> newtytyp Then
            NovaOrganizacia.TypPartnera = newtytyp
        End If

        Dim newPravnyVztahEnum As EnumPravnySubjekt = DajPravnySubjektEnum(fyz_os)
        If NovaOrganizacia.PravnySubjekt <> newPravnyVztahEnum Then
            NovaOrganizacia.PravnySubjekt = newPravnyVztahEnum
        End If
        ' 129198

        If oznaczT = "B" Then
            NovaOrganizacia.TypPartnera = EnumTypPartnera.Spolu
            NovaOrganizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
        End If
        ' Runs after the "B" rule, so in the Rallevik variant mark "V" ends as supplier.
        NastavRallevikZdrojVyrobca(limpuow, NovaOrganizacia, oznaczT)


        ' A unit named in the row replaces the current one. DajObjekt returns Nothing when no unit
        ' matches, which clears the link.
        If Not String.IsNullOrEmpty(org_jed.Trim) Then
            Dim neworgj As tOrganizacnaJednotka
            neworgj = Me.DajObjekt(Of tOrganizacnaJednotka)("OrgJed", org_jed, limpuow)

            If Not NovaOrganizacia.OrganizacnaJednotka Is neworgj Then
                NovaOrganizacia.OrganizacnaJednotka = neworgj
            Else

            End If
            ' In the Oil variant the assigned user is the one whose Funkcia equals the unit code;
            ' ImportOrgJed creates such users.
            If oAplikaciaData.SpolocneAppData.Oil Then
                NovaOrganizacia.Priradeny = limpuow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"Funkcia = ?", org_jed))
            End If
        End If
        NovaOrganizacia.BriletorCislo = lDodod.briletor_cpov
        NovaOrganizacia.EAN = lDodod.ean
        Select Case lDodod.briletor_forma
            Case 0
                NovaOrganizacia.BriletorForma = eBRILETOR.Ziadne
            Case 1
                NovaOrganizacia.BriletorForma = eBRILETOR.PovolenieNaPredaj
            Case 2
                NovaOrganizacia.BriletorForma = eBRILETOR.OpravnenieNaDistribuciu
        End Select

        If Not String.IsNullOrEmpty(skupod.Trim) Then

            Dim newsk As tSkupinaPartnerov
            newsk = Me.DajObjekt(Of tSkupinaPartnerov)("SkupOd", skupod, limpuow)
            If Not NovaOrganizacia.SkupinaPartnerov Is newsk Then
                NovaOrganizacia.SkupinaPartnerov = newsk
            End If
        End If

        ' Both register lines are trimmed and joined with no separator.
        NovaOrganizacia.ObchodnyRegister = lDodod.d_regist1.Trim & lDodod.d_regist2.Trim
        NaplnDododRozne(limpuow, NovaOrganizacia, lDodod)

        ' The first import of an address creates one and makes it the billing address. Later
        ' imports rewrite that same address in place.
        If NovaOrganizacia.FakturacnaAdresa Is Nothing Then
            Dim NovaAdresa As tAdresa
            NovaAdresa = GetAdresa(limpuow, lDodod)

            NovaOrganizacia.Adresy.Add(NovaAdresa)
            NovaOrganizacia.FakturacnaAdresa = NovaAdresa
        Else
            AdresaNapln(limpuow, lDodod, NovaOrganizacia.FakturacnaAdresa)

        End If

        ' These calls use the organisation's z_r1 as the filter and this unit of work. Child rows
        ' therefore go to this organisation and are committed together with it below.
        PridajPrevadzky(NovaOrganizacia, limpuow)

        PridajBanUcty(NovaOrganizacia, limpuow)
        PridajKontaktneOsoby(NovaOrganizacia, limpuow)
        PridajIcdph(NovaOrganizacia, limpuow)
        If oAplikaciaData.SpolocneAppData.Obvofen Then
            PridajTovarovoOdberatelZlavy(NovaOrganizacia, limpuow)

        End If
        NovaOrganizacia.Ucet = Me.DajObjekt(Of tUcetAnalytika)(limpuow, CriteriaOperator.Parse($"Ucet=?", lDodod.dokucet))
        limpuow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Copies terms, credit, price type, delivery and web settings from a DODOD row. Both new and
    ''' updated organisations go through here. Numeric columns with neutral names carry specific
    ''' settings: rok07, obratd07 and obrato07 give delivery variant A, rok10 the web-shop flag, and
    ''' rok05 with obrato05 a price list.
    ''' </summary>
    Private Sub NaplnDododRozne(uow As UnitOfWorkEcoSun, NovaOrganizacia As tOrganizacia, lDodod As Dodod)
        If NovaOrganizacia.DobaSplatnosti <> CInt(lDodod.doba_spl) Then
            NovaOrganizacia.DobaSplatnosti = CInt(lDodod.doba_spl)

        End If
        ' A nonzero credit marks it as individual. Setting it back to zero clears the flag, but
        ' only when the value actually changed.
        If NovaOrganizacia.Kredit <> lDodod.obrato09 Then
            NovaOrganizacia.Kredit = lDodod.obrato09
            NovaOrganizacia.IndividualnyKredit = If(NovaOrganizacia.Kredit = 0, False, True)

        End If
        If NovaOrganizacia.PrekrocenyKredit <> lDodod.obratd09 Then
            NovaOrganizacia.PrekrocenyKredit = lDodod.obratd09
        End If
        If NovaOrganizacia.PrekrocenyODni <> CInt(lDodod.rok09) Then
            NovaOrganizacia.PrekrocenyODni = CInt(lDodod.rok09)

        End If
        NovaOrganizacia.HS = Me.DajObjekt(Of tHS)(uow, CriteriaOperator.Parse($"{tHS.Fields.Cislo.PropertyName}=?", lDodod.hs))

        ' Price types 2 to 7 shift down by one into AkaCena. Example: druhcen 4 becomes 3. Any
        ' other value means the price follows the document type.
        Select Case lDodod.druhcen
            Case 2 To 7
                NovaOrganizacia.AkaCena = CInt(lDodod.druhcen - 1)
            Case Else
                NovaOrganizacia.AkaCena = eAkaCenaOP.Podľa_typu_dokladu

        End Select
        NovaOrganizacia.BriletorCislo = lDodod.briletor_cpov
        Select Case lDodod.briletor_forma
            Case 0
                NovaOrganizacia.BriletorForma = eBRILETOR.Ziadne
            Case 1
                NovaOrganizacia.BriletorForma = eBRILETOR.PovolenieNaPredaj
            Case 2
                NovaOrganizacia.BriletorForma = eBRILETOR.OpravnenieNaDistribuciu
        End Select


        If lDodod.i_zlava <> 0 Then
            NovaOrganizacia.OdberatelskaZlava = lDodod.i_zlava
        End If
        If Not lDodod.dal.IsEmpty Then
        End If
        ' A typdok containing "Z" must also match the movement kind code in the criteria. If no
        ' document type matches, TypDokladuVE keeps its old value.
        If Not lDodod.typdok.IsEmpty Then
            Dim typdok As tDokladTyp = Nothing
            If lDodod.typdok.Contains("Z") Then
                typdok = Me.DajObjekt(Of tDokladTyp)(NovaOrganizacia.Uow, CriteriaOperator.Parse($"VfpKod=? and TypPohybu.Kod=?", lDodod.typdok, "201"))
            Else
                typdok = Me.DajObjekt(Of tDokladTyp)(NovaOrganizacia.Uow, CriteriaOperator.Parse($"VfpKod=?", lDodod.typdok))

            End If
            If Not typdok Is Nothing Then
                NovaOrganizacia.TypDokladuVE = typdok.Oid
            End If

        End If
        ' Notes are read from poznamky.dbf only when txt_pozx1 is 1. The overridable
        ' ImportPoznamkyOrganizacie does the work, so derived importers can change how notes are
        ' taken.
        If lDodod.txt_pozx1 = 1 Then
            ImportPoznamkyOrganizacie(NovaOrganizacia, lDodod)
        End If
        If oAplikaciaData.SpolocneAppData.Obvofen Then
            NovaOrganizacia.Tag1 = lDodod.typdok
        End If

        ' Zero means "not set" for these three fields, so a zero in the source never clears a
        ' value already stored.
        If lDodod.rok07 <> 0 Then
            NovaOrganizacia.RozvozVarA = lDodod.rok07.ToString
        End If
        If lDodod.obratd07 <> 0 Then
            NovaOrganizacia.LinkaVarA = lDodod.obratd07.ToString("0")
        End If
        If lDodod.obrato07 <> 0 Then
            NovaOrganizacia.PoradieVarA = lDodod.obrato07
        End If
        If lDodod.rok10 <> 0 Then
            NovaOrganizacia.WebObchod = True
        End If
        If Not String.IsNullOrEmpty(lDodod.edi_fakt) Then
            NovaOrganizacia.EDIFakturacneMiesto = lDodod.edi_fakt
        End If
        ' With rok05 equal to 5, the price list whose name starts with obrato05 as a whole number
        ' followed by a dash is made preferred for standing orders. Example: obrato05 12 looks for
        ' a name starting with "12-". The organisation itself is not linked to it.
        If lDodod.rok05 = 5 Then
            Dim cenik = Me.DajObjekt(Of tCennik)(NovaOrganizacia.Uow, CriteriaOperator.Parse($"StartsWith(Nazov,?)", CInt(lDodod.obrato05).ToString & "-"))
            If cenik IsNot Nothing Then cenik.PrioritnyPreTrvaleObj = True
        End If
    End Sub
    ''' <summary>
    ''' Attaches the note stored under the organisation's z_r1 with recipient "OP" to its "Poznamka"
    ''' property.
    ''' </summary>
    Protected Overridable Sub ImportPoznamkyOrganizacie(NovaOrganizacia As tOrganizacia, lDodod As Dodod)
        ImportujPoznamkuKObjektu(NovaOrganizacia, "Poznamka", lDodod.z_r1, "OP", NovaOrganizacia.Uow)
    End Sub

    ''' <summary>
    ''' Handles one DODOD row. Rows with a nonzero rok12 are skipped unless ImportDododVsetky is on,
    ''' and rows without z_r1 are skipped. An existing organisation with the same z_r1 is marked
    ''' deleted or updated. Otherwise a new one is built with its persons, address, communication
    ''' numbers and child records, then committed.
    ''' </summary>
    Private Sub ImportOrganizacie(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        Dim dodr As Dodod = DajVfpDbf(Of Dodod)(row)
        Dim del As Boolean
        del = dodr.del_zaznam
        Dim rok As Integer

        ' CInt also accepts a value stored as text or decimal. With rok12 nonzero the row is
        ' skipped, unless a full import set ImportDododVsetky.
        rok = CInt(dodr.rok12)
        If rok <> 0 And Not ImportDododVsetky Then Exit Sub

        Dim firma As String
        Dim z_r1 As String
        Dim ucet As String
        Dim neplatny As String

        firma = dodr.firma
        z_r1 = dodr.z_r1
        ucet = dodr.ucet
        neplatny = dodr.neplatny.ToString.Trim
        ImportPriebeh(firma)
        Dim moja As tOrganizacia = Nothing

        'POSZI-424  - kontroluj√∫ sa pr√°zdne z_r1
        If String.IsNullOrEmpty(z_r1) Then Exit Sub

        Dim moja1 As tAdresa

        ' In the Qualatra variant, a row marked "P" also becomes a person with Funkcia "P", stored
        ' in its own unit of work and committed at once. ImportZakazka later looks these persons
        ' up by surname.
        If oAplikaciaData.SpolocneAppData.Qualatra Then
            If dodr.oznac = "P" Then
                Using immpuow As New UnitOfWorkEcoSun(uow.AplikaciaData)
                    Dim eosoba As tOsoba = immpuow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Priezvisko=? And Funkcia=?", dodr.firma, "P"))
                    If eosoba Is Nothing Then
                        eosoba = New tOsoba(immpuow)
                        eosoba.Oid = Guid.NewGuid
                        eosoba.Meno = dodr.ucet
                        eosoba.Priezvisko = dodr.firma
                        eosoba.Funkcia = "P"
                        eosoba.PoznamkaText = dodr.ulica.Trim & " " & dodr.mesto.Trim
                        immpuow.CommitChanges()
                    End If
                End Using
            End If
        End If

        ' moja is always Nothing at this point, so the search by z_r1 runs for every row that got
        ' this far.
        If Not String.IsNullOrEmpty(z_r1) And moja Is Nothing Then
            moja = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("z_r1=?", z_r1))
        End If

        If moja IsNot Nothing Then
            moja.WriteLog = False
            moja.NotSetLogVytvorenie = True
            moja.NeaktualizovatDodod = True
            ' A deleted row only sets DeleteDodod and saves; the rest of the row is ignored.
            ' Otherwise the flag is cleared and all fields are refreshed.
            If del Then
                moja.DeleteDodod = True
                moja.Save()
                uow.CommitChanges()
            Else
                moja.DeleteDodod = False
                AktualizujKontaktzDodod(uow, moja, dodr)
            End If
            ' A non-empty Hladane_Z_r1 means a single partner was requested. JeToOK tells
            ' DbfImportDodod that it was found, and the extra save and commit make sure it is
            ' stored before returning.
            If Not String.IsNullOrEmpty(ImportHelper.Hladane_Z_r1) Then
                ImportHelper.JeToOK = True
                moja.Save()
                uow.CommitChanges()
            End If
            moja = Nothing
        Else
            ' New partner. Every field is copied without comparison, and the same NaplnDododRozne,
            ' partner type and Rallevik rules as for updates are applied further down.
            moja = New tOrganizacia(uow)
            lOrginalOID.PridelVlastnikaZaznamu(moja)

            moja.WriteLog = False
            moja.NotSetLogVytvorenie = True
            moja.NeaktualizovatDodod = True
            moja.Nazov = firma
            moja.DeleteDodod = False
            moja.IdOrganizacie = ucet
            moja.z_r1 = z_r1
            moja.Neplatny = CBool(neplatny)

            moja.ICO = dodr.ico
            moja.ICDPH = dodr.regcis
            moja.DIC = dodr.dod_dic
            moja.EswID = dodr.ean
            moja.EAN = dodr.ean
            moja.BriletorCislo = dodr.briletor_cpov
            Select Case dodr.briletor_forma
                Case 0
                    moja.BriletorForma = eBRILETOR.Ziadne
                Case 1
                    moja.BriletorForma = eBRILETOR.PovolenieNaPredaj
                Case 2
                    moja.BriletorForma = eBRILETOR.OpravnenieNaDistribuciu
            End Select
            InfoText = String.Format("Nová organizácia: {0} IČO: {1} z_r1: {2}", firma, moja.ICO, moja.z_r1)
            zapisLogovyRiadok(InfoText)

            Dim Oznac As String
            Dim Fyz_os As String
            Dim OrgJed As String
            Dim SkupOd As String
            Dim Osoba As String
            Oznac = dodr.oznac
            Fyz_os = dodr.fyz_os
            OrgJed = dodr.org_jed
            SkupOd = dodr.skupod
            Osoba = dodr.osoba

            ' The person field may list several names separated by commas. Each becomes a person
            ' of this organisation, with surnames longer than 30 characters cut by dajRetazecPola.
            ' The first name listed becomes HlavnaOsoba.
            If Not String.IsNullOrEmpty(Osoba) Then
                Dim osoby() As String = Split(Osoba, ",")
                Dim newosoby As tOsoba
                For Each OsobaM As String In osoby
                    newosoby = New tOsoba(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(newosoby)
                    newosoby.Priezvisko = dajRetazecPola(OsobaM, 30)
                    newosoby.Organizacia = moja
                    moja.Osoby.Add(newosoby)
                    If moja.HlavnaOsoba Is Nothing Then
                        moja.HlavnaOsoba = newosoby
                    End If
                Next
            End If

            moja1 = GetAdresa(uow, dodr)
            moja.Adresy.Add(moja1)
            moja.PostovaAdresa = moja1
            moja.FakturacnaAdresa = moja1

            ' Only with ObneDorDat, and only for a group not starting with "-", is the group also
            ' set as the second contact category; it is created if missing.
            If ObneDorDat Then
                If Left(SkupOd, 1) <> "-" Then
                    If Not String.IsNullOrEmpty(SkupOd) Then moja.Kategoria2 = DatoveFunkcieEcosun.GetKategoriaKontaktu2ByNazov(SkupOd, uow, True)
                End If

            End If

            ' NaplnDododRozne runs before the partner type is set, so nothing it assigns depends
            ' on TypPartnera.
            NaplnDododRozne(uow, moja, dodr)
            moja.TypPartnera = DajTypPartneraEnum(Oznac)
            moja.PravnySubjekt = DajPravnySubjektEnum(Fyz_os)
            If Oznac = "B" Then
                moja.TypPartnera = EnumTypPartnera.Spolu
                moja.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
            End If
            NastavRallevikZdrojVyrobca(uow, moja, Oznac)

            If Not String.IsNullOrEmpty(OrgJed.Trim) Then
                moja.OrganizacnaJednotka = DatoveFunkcieEcosun.GetOrganizacnaJednotkaByNazov(OrgJed, uow, True)


                If oAplikaciaData.SpolocneAppData.Oil Then
                    moja.Priradeny = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"Funkcia = ?", OrgJed))
                End If

            End If

            If Not String.IsNullOrEmpty(SkupOd.Trim) Then
                moja.SkupinaPartnerov = DatoveFunkcieEcosun.GetSkupinaPartnerovByNazov(SkupOd, uow, True)
            End If

            Dim tel As String
            Dim fax As String
            Dim email As String
            Dim ucetdok As String
            tel = dodr.telefon
            fax = dodr.fax
            email = dodr.email
            ucetdok = dodr.druhucet
            Dim telcis As tKomunikacneCislo


            ' A new partner gets at most one record each for phone, fax and e-mail, and each
            ' becomes the main number of its kind. The e-mail is cut to 100 characters.
            If Not String.IsNullOrEmpty(tel) Then
                telcis = New tKomunikacneCislo(uow)
                lOrginalOID.PridelVlastnikaZaznamu(telcis)
                telcis.TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName}=?", eTypCisla.Telefón))
                telcis.Cislo = tel
                moja.KomunikacnyZoznam.Add(telcis)
                If moja.Telefon Is Nothing Then moja.Telefon = telcis
            End If
            If Not String.IsNullOrEmpty(fax) Then
                telcis = New tKomunikacneCislo(uow)
                lOrginalOID.PridelVlastnikaZaznamu(telcis)
                telcis.TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName}=?", eTypCisla.Fax))
                telcis.Cislo = fax
                moja.KomunikacnyZoznam.Add(telcis)
                If moja.Fax Is Nothing Then moja.Fax = telcis
            End If
            If Not String.IsNullOrEmpty(email) Then
                telcis = New tKomunikacneCislo(uow)
                lOrginalOID.PridelVlastnikaZaznamu(telcis)
                telcis.TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName}=?", eTypCisla.Mail))
                telcis.Cislo = Left(email, 100)
                moja.KomunikacnyZoznam.Add(telcis)
                If moja.Mail Is Nothing Then moja.Mail = telcis
            End If

            If Not moja.Oasis Then
                moja.Oasis = True
                moja.AktualizujDodod = True
            End If
            ' The document account refers to the own organisation's bank account whose VfpIdUctu
            ' equals druhucet. It stays unset when no own organisation is linked yet, so
            ' ImportInstal should run first.
            If Not ucetdok.IsEmpty Then
                If Not oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
                    Dim moja2 As tBankovyUcet
                    moja2 = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"({tBankovyUcet.Fields.Organizacia.PropertyName} = ?) And ({tBankovyUcet.Fields.VfpIdUctu.PropertyName} = ?)", oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid, ucetdok))
                    If Not moja2 Is Nothing Then
                        moja.UcetNaDoklady = moja2.Oid
                    End If
                End If
            End If

            ' Child tables are imported into the same unit of work before the commit, so a new
            ' organisation and its children are saved together.
            PridajPrevadzky(moja, uow)
            PridajBanUcty(moja, uow)
            PridajKontaktneOsoby(moja, uow)
            PridajIcdph(moja, uow)
            moja.Ucet = Me.DajObjekt(Of tUcetAnalytika)(uow, CriteriaOperator.Parse($"Ucet=?", dodr.dokucet))
            If oAplikaciaData.SpolocneAppData.Obvofen Then
                PridajTovarovoOdberatelZlavy(moja, uow)
            End If
            uow.CommitChanges()
        End If
    End Sub


    ''' <summary>
    ''' Creates or updates one bank account of ImportHelper.Organizacia. Rows come from ucty_ins.dbf
    ''' (own accounts, parameter CoRobim ucty_ins) or from BAN_UCT.dbf. The account is split into
    ''' prefix, number and bank code, matched against existing accounts, filled and attached to the
    ''' organisation. Returns False for a row with neither a number nor an IBAN, otherwise True.
    ''' Nothing is committed here.
    ''' </summary>
    Private Function PridajBanUcet(ByVal bucrow As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper) As Boolean
        Dim prv As Boolean = False
        Dim importZApp As Boolean = False
        Dim m As String = String.Empty
        Dim x As String = String.Empty
        Dim iban As String = String.Empty
        Dim swift As String = String.Empty
        Dim Id As Decimal = Nothing
        Dim iaban As Boolean = False
        Dim Neplatny As Boolean = False
        Dim iIBAN As Boolean = False
        ' The source table is chosen by the parameter: an ImpNetRozne parameter means
        ' ucty_ins.dbf, anything else means a BAN_UCT row. Both ucty_ins paths make the account
        ' the main account.
        If ImportHelper IsNot Nothing AndAlso ImportHelper.Parametre IsNot Nothing AndAlso TypeOf ImportHelper.Parametre Is ImpNetRozne Then
            Dim z As Ucty_Ins = DajVfpDbf(Of Ucty_Ins)(bucrow)
            If CType(ImportHelper.Parametre, ImpNetRozne).CoRobim = eImpNetRozne.ucty_ins Then
                importZApp = True
                iban = ""
                Try
                    iban = z.uce_ibanc
                Catch ex As Exception

                End Try

                ' From a space-stripped IBAN, characters 5–8 are the bank code and everything
                ' after the eighth character is the account part. Example:
                ' "SK0011112222223333333333" gives x "1111" and m "2222223333333333". Without an
                ' IBAN the domestic number and bank code fields are used.
                If Not String.IsNullOrEmpty(iban) Then
                    iban = iban.Replace(" ", "")
                    Id = z.uce_pcislo
                    m = If(iban.Length > 8, iban.Substring(8), "")
                    x = If(iban.Length >= 8, iban.Substring(4, 4), "")
                    iIBAN = True
                Else
                    Id = z.uce_pcislo
                    m = z.uce_icislo
                    x = z.uce_ikodb

                End If
            End If
            iaban = True
            swift = z.uce_iswift
        Else
            Dim u As Ban_Uct
            u = DajVfpDbf(Of Ban_Uct)(bucrow)
            m = u.ucet1
            x = u.kbu1
            iban = u.iban1
            iaban = u.prednsat
            Neplatny = u.vyr_uct1
            swift = u.i_swift
        End If

        ' A row with neither a domestic number nor an IBAN is dropped before any lookup.
        If String.IsNullOrEmpty(m) And String.IsNullOrEmpty(iban) Then Return False

        Dim o As String = "000000"
        Dim u1 As String = String.Empty


        ' An IBAN is split at fixed positions: six prefix characters after the bank code, then the
        ' account number padded to ten digits. Example: "SK0011112222223333333333" gives prefix
        ' "222222" and number "3333333333".
        If iIBAN Then
            o = If(iban.Length >= 14, iban.Substring(8, 6), "")
            u1 = If(iban.Length > 14, iban.Substring(14), "")
            u1 = u1.PadLeft(10, "0"c)
        Else
            ' A domestic number longer than ten characters is split at "-" into prefix and number.
            ' Example: "19-123456789" gives prefix "000019" and number "0123456789" after padding.
            ' Shorter numbers get prefix "000000" and are padded to ten digits; the bank code is
            ' padded to four.
            If m.Length > 10 Then
                Dim monm() As String = m.Split("-"c)
                If monm.Count > 1 Then
                    o = monm(0)
                    u1 = monm(1)
                ElseIf monm.Count = 1 Then
                    o = "000000"
                    u1 = monm(0)
                Else
                    o = "000000"
                    u1 = "0000000000"
                    Return False

                End If
            Else
                o = "000000"
                u1 = m.Trim
                u1 = u1.PadLeft(10, "0"c)
            End If
            u1 = u1.PadLeft(10, "0"c)
            o = o.PadLeft(6, "0"c)
            x = x.PadLeft(4, "0"c)
        End If

        ' Blank fallbacks keep the fixed-length Substring calls below within range when a part is
        ' empty.
        If x.IsEmpty Then x = "    "
        If u1.IsEmpty Then u1 = "          "
        Dim moze_banka As tBankovyUcet

        moze_banka = Nothing
        ' Own accounts are searched from the most specific match to the least: number, bank code
        ' and source id; then the same with id 0; then without the id; and finally by IBAN alone.
        ' An account imported before ids were stored is thereby reused rather than duplicated.
        If importZApp Then
            moze_banka = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{tBankovyUcet.Fields.Organizacia.PropertyName}=? AND {tBankovyUcet.Fields.CisloUctu.PropertyName}=? AND {tBankovyUcet.Fields.KodBanky.PropertyName}=? and {tBankovyUcet.Fields.VfpIdUctu.PropertyName}=?", ImportHelper.Organizacia.Oid, u1.Substring(0, 10), x.Substring(0, 4), Id))
            If moze_banka Is Nothing Then
                moze_banka = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{tBankovyUcet.Fields.Organizacia.PropertyName}=? AND {tBankovyUcet.Fields.CisloUctu.PropertyName}=? AND {tBankovyUcet.Fields.KodBanky.PropertyName}=? and {tBankovyUcet.Fields.VfpIdUctu.PropertyName}=?", ImportHelper.Organizacia.Oid, u1.Substring(0, 10), x.Substring(0, 4), 0))
            End If
            If moze_banka Is Nothing Then
                moze_banka = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{tBankovyUcet.Fields.Organizacia.PropertyName}=? AND {tBankovyUcet.Fields.CisloUctu.PropertyName}=? AND {tBankovyUcet.Fields.KodBanky.PropertyName}=?", ImportHelper.Organizacia.Oid, u1.Substring(0, 10), x.Substring(0, 4)))
            End If
            If moze_banka Is Nothing Then
                moze_banka = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{tBankovyUcet.Fields.Organizacia.PropertyName}=? AND {tBankovyUcet.Fields.IBAN.PropertyName}=? ", ImportHelper.Organizacia.Oid, iban))
            End If
        Else
            ' Partner accounts are matched only by organisation, number and bank code.
            moze_banka = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{tBankovyUcet.Fields.Organizacia.PropertyName}=? AND {tBankovyUcet.Fields.CisloUctu.PropertyName}=? AND {tBankovyUcet.Fields.KodBanky.PropertyName}=?", ImportHelper.Organizacia.Oid, u1.Substring(0, 10), x.Substring(0, 4)))
        End If
        ImportPriebeh($"{ImportHelper.Priebeh}{ImportHelper.Organizacia.Nazov} BÚ: {m}")
        If moze_banka Is Nothing Then
            moze_banka = New tBankovyUcet(uow)
            lOrginalOID.PridelVlastnikaZaznamu(moze_banka)

            Dim banustav As tBankovyUstav = Nothing
            ' A missing bank is created with the code as its key and the name "Banka " followed by
            ' the code.
            banustav = Me.DajObjekt(Of tBankovyUstav)(uow, CriteriaOperator.Parse($"Kod=?", x))
            If banustav Is Nothing Then
                banustav = New tBankovyUstav(uow)
                lOrginalOID.PridelVlastnikaZaznamu(banustav)
                banustav.Kod = x
                banustav.Nazov = "Banka " & x
            End If

            moze_banka.BankUstav = banustav
            InfoText = String.Format("Nový účet: {0}, KBU: {1}, IBAN: {2}", o, x, iban)
            zapisLogovyRiadok(InfoText)
        End If

        moze_banka.VfpIdUctu = Id
        moze_banka.KodBanky = x.Substring(0, 4)
        moze_banka.IBAN = iban
        ' A SWIFT code longer than eleven characters is cut to its first ten before spaces are
        ' removed. Shorter codes only lose their spaces.
        If swift.Length > 11 Then
            moze_banka.Swift = swift.Substring(0, 10).Replace(" ", "")

        Else
            moze_banka.Swift = swift.Replace(" ", "")

        End If

        moze_banka.PredCisloUctu = If(o.IsEmpty, "", o.Substring(0, 6))
        moze_banka.CisloUctu = If(u1.IsEmpty, "", u1.Substring(0, 10))
        moze_banka.FormatujIBAN()
        moze_banka.Neplatny = Neplatny
        ImportHelper.Organizacia.BankoveUcty.Add(moze_banka)
        ' The main-account flag is set when iaban is True; otherwise HlavnyUcet keeps its current
        ' value.
        If iaban Then
            ImportHelper.Organizacia.HlavnyUcet = moze_banka
        End If

        prv = True
        Return prv
    End Function
    ''' <summary>
    ''' Creates or updates a contact person of ImportHelper.Organizacia from a kontakty row. Names
    ''' are cut to the model's maximum lengths and the person is matched by surname, first name and
    ''' organisation. Rows with both names empty are skipped and return False. Phone, mobile, mail,
    ''' fax and web are added through PridajOsobyCisla.
    ''' </summary>
    Private Function PridajKontakty(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper) As Boolean
        Dim prv As Boolean = False
        Dim kont As Kontakty
        kont = DajVfpDbf(Of Kontakty)(row)
        Dim kontak As tOsoba = Nothing
        ' Truncating before the lookup keeps the search values equal to what is stored, so long
        ' names still find their earlier import.
        Dim dlzkaPriez As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Priezvisko))
        Dim dlzkaMeno As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Meno))
        Dim priezvisko As String = Left(kont.k_priez, dlzkaPriez)
        Dim meno As String = Left(kont.k_meno, dlzkaMeno)
        If Not priezvisko.IsEmpty Or Not meno.IsEmpty Then
            kontak = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{tOsoba.Fields.Priezvisko.PropertyName}=? and {tOsoba.Fields.Meno.PropertyName}=?  AND [Organizacia.Oid]=?", priezvisko, meno, ImportHelper.Organizacia.Oid))
        Else
            Return False
        End If
        ImportPriebeh($"{ImportHelper.Priebeh}{ImportHelper.Organizacia.Nazov} Osoba: {priezvisko} {meno}")
        If kontak Is Nothing Then
            kontak = New tOsoba(uow)
            kontak.Organizacia = ImportHelper.Organizacia
        End If

        If Not kontak Is Nothing Then
            lOrginalOID.PridelVlastnikaZaznamu(kontak)
            kontak.Priezvisko = priezvisko
            kontak.Meno = meno
            If Not kont.k_umiest.IsEmpty Then ZapisPoznamku("Poznamka", kontak, kont.k_umiest)
            kontak.Funkcia = kont.k_udaj
            InfoText = String.Format("Nová osoba: {0}  {1}", priezvisko, meno)
            zapisLogovyRiadok(InfoText)
            ImportHelper.Organizacia.Osoby.Add(kontak)

            ' PridajOsobyCisla reuses an existing number of the same type and value. Repeated
            ' imports therefore do not duplicate numbers. The web address is added to the list but
            ' not linked to a dedicated property.
            If Not kont.k_telefon.IsEmpty Then kontak.Telefon = PridajOsobyCisla(uow, kontak, kont.k_telefon, eTypCisla.Telefón)
            If Not kont.k_mobil.IsEmpty Then kontak.Mobil = PridajOsobyCisla(uow, kontak, kont.k_mobil, eTypCisla.Mobil)
            If Not kont.k_mail.IsEmpty Then kontak.Mail = PridajOsobyCisla(uow, kontak, kont.k_mail, eTypCisla.Mail)
            If Not kont.k_fax.IsEmpty Then kontak.Fax = PridajOsobyCisla(uow, kontak, kont.k_fax, eTypCisla.Fax)
            If Not kont.k_web.IsEmpty Then PridajOsobyCisla(uow, kontak, kont.k_web, eTypCisla.Ine)

            prv = True

        End If

        Return prv
    End Function
    ''' <summary>
    ''' Returns the person's communication record of the given type and value, creating it and
    ''' adding it to the person's list when missing. The record also points at the person's
    ''' organisation.
    ''' </summary>
    Private Function PridajOsobyCisla(ByVal impuow As UnitOfWorkEcoSun, ByVal losoba As tOsoba, ByVal telefon As String, ByVal leTypCisla As eTypCisla) As tKomunikacneCislo
        Dim leteko As tKomunikacneCislo = Nothing
        leteko = impuow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse($"{tKomunikacneCislo.Fields.Osoba.PropertyName}.Oid = ? and {tKomunikacneCislo.Fields.TypCisla.PropertyName}.{tTypCisla.Fields.TypID.PropertyName} = ?  and {tKomunikacneCislo.Fields.Cislo.PropertyName} = ?", losoba.Oid, leTypCisla, telefon))
        If leteko Is Nothing Then
            leteko = New tKomunikacneCislo(impuow)
            lOrginalOID.PridelVlastnikaZaznamu(leteko)
            leteko.TypCisla = Me.DajObjekt(Of tTypCisla)(impuow, CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName}=?", leTypCisla))
            leteko.Cislo = telefon
            leteko.Osoba = losoba
            leteko.Organizacia = losoba.Organizacia
            losoba.KomunikacnyZoznam.Add(leteko)
        End If
        Return leteko
    End Function

    ''' <summary>
    ''' Creates or updates a branch of ImportHelper.Organizacia, matched by IdPrevadzky from p_ico.
    ''' An existing branch has its name, postal address, delivery data and unit refreshed. A new
    ''' branch also gets its address, persons and communication numbers. Returns True when anything
    ''' new was added or changed.
    ''' </summary>
    Private Function PridajPrevadzka(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper) As Boolean
        Dim prv As Boolean = False
        Dim p_ico As String
        Dim prevd As Prevadz
        prevd = DajVfpDbf(Of Prevadz)(row)
        Dim lprev As tPrevadzka = Nothing
        p_ico = prevd.p_ico
        If Not String.IsNullOrEmpty(p_ico) Then
            lprev = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"IdPrevadzky=? AND [Organizacia.Oid]=?", p_ico, ImportHelper.Organizacia.Oid))
        End If
        ImportPriebeh($"{ImportHelper.Priebeh}{ImportHelper.Organizacia.Nazov} prevádzka: {p_ico}")

        ' For an existing branch only the postal address is rewritten. The address is created when
        ' missing and then also set as the billing address.
        If Not lprev Is Nothing Then
            Dim pom_prevadzka As String = prevd.p_firma
            If lprev.Nazov <> pom_prevadzka Then
                lprev.Nazov = pom_prevadzka
                prv = True
            End If
            If lprev.PostovaAdresa Is Nothing Then
                Dim prevadzkaadresanova As tAdresa = GetAdresaPrev(uow, prevd)
                lprev.Adresy.Add(prevadzkaadresanova)
                lprev.FakturacnaAdresa = prevadzkaadresanova

                lprev.PostovaAdresa = prevadzkaadresanova
                prv = True
            Else
                prv = AdresaNaplnPrev(uow, prevd, lprev.PostovaAdresa)

            End If

            NaplnRoznePrevadzka(uow, lprev, prevd)
            If Not String.IsNullOrEmpty(prevd.p_org_jed.Trim) Then
                Dim OrganizacnaJednotka As tOrganizacnaJednotka = DatoveFunkcieEcosun.GetOrganizacnaJednotkaByNazov(prevd.p_org_jed, uow, True)
                lprev.OrganizacnaJednotka = OrganizacnaJednotka
            End If
            lprev = Nothing
        Else
            ' With an empty p_ico no lookup is made, so every such row creates a new branch.
            lprev = New tPrevadzka(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lprev)
            lprev.IdPrevadzky = p_ico
            lprev.Nazov = prevd.p_firma
            InfoText = String.Format("Nová prevádzka: {0}, {1}", p_ico, lprev.Nazov)
            zapisLogovyRiadok(InfoText)

            Dim newprev As tAdresa
            newprev = New tAdresa(uow)
            lOrginalOID.PridelVlastnikaZaznamu(newprev)
            newprev.Ulica = prevd.p_ulica
            Dim mesto As String
            Dim psc As String

            ' p_mesto usually holds postal code and city together. When it has no leading code,
            ' p_mesto1 is tried for one, and the same p_mesto1 value is also stored as district
            ' and region.
            mesto = GetMesto(prevd.p_mesto)
            psc = GetPSC(prevd.p_mesto)
            If String.IsNullOrEmpty(psc) Then psc = GetPSC(prevd.p_mesto1)
            newprev.Mesto = mesto
            newprev.PSC = Left(psc, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), NameOf(tAdresa.PSC)))
            newprev.Stat = DajStatSlovensko(prevd.p_stat, uow)
            newprev.Popis = prevd.p_stat

            newprev.Okres = prevd.p_mesto1
            newprev.Kraj = prevd.p_mesto1

            lprev.Adresy.Add(newprev)
            lprev.PostovaAdresa = newprev
            lprev.FakturacnaAdresa = newprev
            lprev.Organizacia = ImportHelper.Organizacia
            lprev.Web = prevd.p_web
            lprev.EAN = prevd.p_ean
            If Not String.IsNullOrEmpty(prevd.p_org_jed.Trim) Then
                Dim OrganizacnaJednotka As tOrganizacnaJednotka = DatoveFunkcieEcosun.GetOrganizacnaJednotkaByNazov(prevd.p_org_jed, uow, True)
                lprev.OrganizacnaJednotka = OrganizacnaJednotka
            End If
            ' Persons and numbers are created only for a new branch; see
            ' PridajPrevadzkaOsobyCisla.
            PridajPrevadzkaOsobyCisla(ImportHelper.Organizacia, uow, lprev, prevd, "")

            PridajPrevadzkaOsobyCisla(ImportHelper.Organizacia, uow, lprev, prevd, "2")
            NaplnRoznePrevadzka(uow, lprev, prevd)
            ImportHelper.Organizacia.Prevadzky.Add(lprev)
            prv = True

        End If


        Return prv
    End Function

    ''' <summary>
    ''' Adds another VAT number to ImportHelper.Organizacia when that organisation does not have it
    ''' yet. An existing one is left untouched and the result is False. An empty number skips the
    ''' lookup, so each such row adds a new record.
    ''' </summary>
    Private Function PridajIcdph(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper) As Boolean
        Dim prv As Boolean = False
        Dim crZKhlavitky As Icdph
        crZKhlavitky = DajVfpDbf(Of Icdph)(row)
        Dim ICDPH As String = crZKhlavitky.h_icdph

        Dim iczDPh As tIcdph = Nothing
        If Not String.IsNullOrEmpty(ICDPH) Then
            iczDPh = uow.FindObject(Of tIcdph)(CriteriaOperator.Parse($"ICDPH=? AND [Organizacia.Oid]=?", ICDPH, ImportHelper.Organizacia.Oid))
        End If

        ImportPriebeh($"{ImportHelper.Priebeh}{ImportHelper.Organizacia.Nazov} IčDPH: {ICDPH}")
        If Not iczDPh Is Nothing Then

        Else
            iczDPh = New tIcdph(uow)
            lOrginalOID.PridelVlastnikaZaznamu(iczDPh)
            iczDPh.ICDPH = ICDPH
            iczDPh.Organizacia = ImportHelper.Organizacia
            InfoText = String.Format("Nové IčDPH: {0}, {1}", ICDPH, iczDPh.Organizacia.Nazov)
            zapisLogovyRiadok(InfoText)
            ImportHelper.Organizacia.DalsieICDPH.Add(iczDPh)
            prv = True

        End If


        Return prv
    End Function


    ''' <summary>
    ''' Zero in the delivery fields means "not set", so it never overwrites stored values. HS, EAN
    ''' and Web are always overwritten, and an unknown cost centre clears the link.
    ''' </summary>
    Private Sub NaplnRoznePrevadzka(ByRef uow As UnitOfWorkEcoSun, ByRef in_Prevadzka As tPrevadzka, ByRef in_Prevadz As Prevadz)
        If in_Prevadz.rozvoz_z <> 0 Then
            in_Prevadzka.RozvozVarA = in_Prevadz.rozvoz_z.ToString
        End If
        If in_Prevadz.linka_z <> 0 Then
            in_Prevadzka.LinkaVarA = in_Prevadz.linka_z.ToString("0")
        End If
        If in_Prevadz.poradie_z <> 0 Then
            in_Prevadzka.PoradieVarA = in_Prevadz.poradie_z
        End If
        in_Prevadzka.HS = Me.DajObjekt(Of tHS)(uow, CriteriaOperator.Parse($"{tHS.Fields.Cislo.PropertyName}=?", in_Prevadz.hs))
        in_Prevadzka.EAN = in_Prevadz.p_ean
        in_Prevadzka.Web = in_Prevadz.p_web
    End Sub
    ''' <summary>
    ''' Finds a state by its local name, then by its English name, both case-insensitively. Only the
    ''' text "slovakia" falls back to the state with StatKod 703. An empty text or no match returns
    ''' Nothing.
    ''' </summary>
    Public Function DajStatSlovensko(sStat As String, uow As UnitOfWorkEcoSun) As tStat
        Dim najdeny As Boolean = False
        Dim neleStat As tStat = Nothing
        If sStat.IsEmpty Then
            Return neleStat
        End If
        neleStat = Me.DajObjekt(Of tStat)(uow, CriteriaOperator.Parse($"Lower({tStat.Fields.Stat.PropertyName})= ?", sStat.ToLower))
        If neleStat Is Nothing Then
            neleStat = Me.DajObjekt(Of tStat)(uow, CriteriaOperator.Parse($"Lower({tStat.Fields.StatEn.PropertyName})= ?", sStat.ToLower))
            If neleStat Is Nothing Then
                If sStat.ToLower = "slovakia" Then
                    najdeny = True
                End If

            End If
        End If
        If najdeny Then
            neleStat = Me.DajObjekt(Of tStat)(uow, CriteriaOperator.Parse($"{tStat.Fields.StatKod.PropertyName}= ?", 703))
        End If
        Return neleStat
    End Function
    ''' <summary>
    ''' Cuts text longer than dlzku to dlzku − 1 characters. Example: a 35-character name with dlzku
    ''' 30 keeps 29 characters. Shorter text, empty text and Nothing come back unchanged.
    ''' </summary>
    Private Function dajRetazecPola(odkial As String, dlzku As Integer) As String
        Dim vraciam As String = odkial
        If Not String.IsNullOrEmpty(odkial) Then
            If odkial.Length > dlzku Then vraciam = odkial.Substring(0, dlzku - 1)
        End If
        Return vraciam
    End Function
    ''' <summary>
    ''' Adds the branch persons and communication numbers. Each comma-separated name becomes a new
    ''' person of the branch and organisation, and the first one becomes HlavnaOsoba. Phone, fax and
    ''' mail become new records on the branch, each linked to the last person created, or to no
    ''' person when none was listed.
    ''' </summary>
    Private Sub PridajPrevadzkaOsobyCisla(ByVal neworg As tOrganizacia,
                                          ByVal impuow As UnitOfWorkEcoSun,
                                          ByVal newprev As tPrevadzka,
                                          ByVal lprevdaz As Prevadz,
                                          ByVal ktora As String)
        Dim p_osoba As String = (lprevdaz.p_osoba & ktora).ToString.Trim
        Dim losoba As tOsoba = Nothing
        If Not String.IsNullOrEmpty(p_osoba) Then
            Dim osoby() As String = Split(p_osoba, ",")
            Dim newosoby As tOsoba
            For Each OsobaM As String In osoby
                newosoby = New tOsoba(impuow)
                lOrginalOID.PridelVlastnikaZaznamu(newosoby)
                newosoby.Priezvisko = dajRetazecPola(OsobaM, 30)
                newosoby.Organizacia = neworg
                newosoby.Prevadzka = newprev
                newprev.Osoby.Add(newosoby)
                losoba = newosoby
                If newprev.HlavnaOsoba Is Nothing Then
                    newprev.HlavnaOsoba = newosoby
                End If
            Next
        End If


        Dim p_telefon As String
        Dim p_fax As String
        Dim p_mail As String

        ' Every call creates new records without checking for existing ones. The mail is cut to 30
        ' characters.
        p_telefon = (lprevdaz.p_telefon & ktora).ToString.Trim
        p_fax = (lprevdaz.p_fax & ktora).ToString.Trim
        p_mail = (lprevdaz.p_mail & ktora).ToString.Trim
        If Not String.IsNullOrEmpty(p_telefon) Then
            Dim telcis As tKomunikacneCislo = New tKomunikacneCislo(impuow)
            lOrginalOID.PridelVlastnikaZaznamu(telcis)
            telcis.TypCisla = Me.DajObjekt(Of tTypCisla)(impuow, CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName}=?", eTypCisla.Telefón))
            telcis.Cislo = p_telefon
            ' losoba is the last person from the loop above, or Nothing if the person field was
            ' empty.
            telcis.Osoba = losoba
            newprev.KomunikacnyZoznam.Add(telcis)
            If newprev.Telefon Is Nothing Then newprev.Telefon = telcis

        End If
        If Not String.IsNullOrEmpty(p_fax) Then
            Dim telcis As tKomunikacneCislo = New tKomunikacneCislo(impuow)
            lOrginalOID.PridelVlastnikaZaznamu(telcis)
            telcis.TypCisla = Me.DajObjekt(Of tTypCisla)(impuow, CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName}=?", eTypCisla.Fax))
            telcis.Cislo = p_fax
            telcis.Osoba = losoba
            newprev.KomunikacnyZoznam.Add(telcis)
            If newprev.Fax Is Nothing Then newprev.Fax = telcis
        End If
        If Not String.IsNullOrEmpty(p_mail) Then
            Dim telcis As tKomunikacneCislo = New tKomunikacneCislo(impuow)
            lOrginalOID.PridelVlastnikaZaznamu(telcis)
            telcis.TypCisla = Me.DajObjekt(Of tTypCisla)(impuow, CriteriaOperator.Parse($"{tTypCisla.Fields.TypID.PropertyName}=?", eTypCisla.Mail))
            telcis.Cislo = Left(p_mail, 30)
            telcis.Osoba = losoba
            newprev.KomunikacnyZoznam.Add(telcis)
            If newprev.Mail Is Nothing Then newprev.Mail = telcis
        End If

    End Sub

    ''' <summary>
    ''' Creates a new address owned by the import and fills it from the DODOD row through
    ''' AdresaNapln. The caller adds it to the organisation.
    ''' </summary>
    Private Function GetAdresa(ByVal impuow As UnitOfWorkEcoSun, ByVal lDodod As Dodod) As tAdresa
        Dim adresa As New tAdresa(impuow)
        lOrginalOID.PridelVlastnikaZaznamu(adresa)
        AdresaNapln(impuow, lDodod, adresa)

        Return adresa
    End Function
    Private Function GetAdresaPrev(ByVal impuow As UnitOfWorkEcoSun, ByVal lPrevadz As Prevadz) As tAdresa
        Dim adresa As New tAdresa(impuow)
        lOrginalOID.PridelVlastnikaZaznamu(adresa)
        AdresaNaplnPrev(impuow, lPrevadz, adresa)
        Return adresa
    End Function
    ''' <summary>
    ''' Fills an address from a DODOD row and returns True when something changed. The city and
    ''' postal code are split out of the mesto field. The postal code falls back to the stat field
    ''' and is cut to the PSC column length. The state is found through DajStatSlovensko from the
    ''' non-numeric part of stat. Stat and Popis are always rewritten.
    ''' </summary>
    Private Function AdresaNapln(ByVal impuow As UnitOfWorkEcoSun, ByVal lDodod As Dodod, ByVal adresa As tAdresa) As Boolean
        Dim prv As Boolean = False

        If adresa.Ulica <> lDodod.ulica Then
            adresa.Ulica = lDodod.ulica
            prv = True
        End If
        Dim mesto As String
        Dim psc As String
        Dim resnazovStat As String
        Dim resultLen As Integer
        mesto = GetMesto(lDodod.mesto)
        psc = GetPSC(lDodod.mesto)
        ' An empty code from mesto makes the code come from the stat field, and this always counts
        ' as a change, even if the stored code stays the same.
        If String.IsNullOrEmpty(psc) Then
            psc = GetPSC(lDodod.stat)
            prv = True
        End If
        resnazovStat = GetMesto(lDodod.stat)

        If adresa.Mesto <> mesto Then

            adresa.Mesto = mesto
            prv = True
        End If
        ' The stored code is compared after the same truncation that is applied when saving, so a
        ' too-long source code does not count as a change on every import.
        resultLen = oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), NameOf(tAdresa.PSC))
        If adresa.PSC <> Left(psc, resultLen) Then
            adresa.PSC = Left(psc, resultLen)
            prv = True
        End If


        adresa.Stat = DajStatSlovensko(resnazovStat, impuow)
        adresa.Popis = resnazovStat


        Return prv
    End Function

    ''' <summary>
    ''' Returns the text from the first character that is neither a digit nor white space. Example:
    ''' "123 45 Mesto" gives "Mesto". Text made only of digits and spaces, such as "12345", gives an
    ''' empty string.
    ''' </summary>
    Public Function GetMesto(ByVal pscmesto As String) As String
        Dim xmesto As String = String.Empty
        For index = 0 To pscmesto.Length - 1
            If Char.IsDigit(pscmesto(index)) OrElse Char.IsWhiteSpace(pscmesto(index)) Then Continue For
            xmesto = pscmesto.Substring(index)
            Exit For
        Next
        Return xmesto.Trim
    End Function
    ''' <summary>
    ''' Returns the part before the first character that is neither a digit nor white space,
    ''' trimmed. Example: "123 45 Mesto" gives "123 45". Text made only of digits and spaces, such
    ''' as "12345", gives an empty string because no such character is found.
    ''' </summary>
    Public Function GetPSC(ByVal pscmesto As String) As String
        Dim xpsc As String = String.Empty
        For index = 0 To pscmesto.Length - 1
            If Char.IsDigit(pscmesto(index)) OrElse Char.IsWhiteSpace(pscmesto(index)) Then Continue For
            xpsc = Left(pscmesto, index)
            Exit For
        Next
        Return xpsc.Trim
    End Function

    ''' <summary>
    ''' Branch counterpart of AdresaNapln, fed from the p_ulica, p_mesto, p_mesto1 and p_stat
    ''' fields. It also returns True when something changed or the postal code came from p_mesto1,
    ''' but it does not set Popis.
    ''' </summary>
    Private Function AdresaNaplnPrev(ByVal impuow As UnitOfWorkEcoSun, lPrevadz As Prevadz, ByVal adresa As tAdresa) As Boolean
        Dim prv As Boolean = False

        If adresa.Ulica <> lPrevadz.p_ulica Then
            adresa.Ulica = lPrevadz.p_ulica
            prv = True
        End If
        Dim mesto As String
        Dim psc As String
        Dim stat As String
        Dim resultLen As Integer
        mesto = GetMesto(lPrevadz.p_mesto)
        psc = GetPSC(lPrevadz.p_mesto)
        If String.IsNullOrEmpty(psc) Then
            psc = GetPSC(lPrevadz.p_mesto1)
            prv = True
        End If
        stat = GetMesto(lPrevadz.p_stat)

        If adresa.Mesto <> mesto Then

            adresa.Mesto = mesto
            prv = True
        End If
        resultLen = oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), NameOf(tAdresa.PSC))
        If adresa.PSC <> Left(psc, resultLen) Then
            adresa.PSC = Left(psc, resultLen)
            prv = True
        End If

        adresa.Stat = DajStatSlovensko(stat, impuow)
        Return prv
    End Function

    ''' <summary>
    ''' "F" gives a natural person; "P" and every other value, including empty, give a legal person.
    ''' </summary>
    Private Function DajPravnySubjektEnum(ByVal lOznac As String) As EnumPravnySubjekt
        Select Case lOznac
            Case "P"
                Return EnumPravnySubjekt.Právnický
            Case "F"
                Return EnumPravnySubjekt.Fyzický
            Case Else
                Return EnumPravnySubjekt.Právnický
        End Select
    End Function
    ''' <summary>
    ''' "O" gives a customer and "D" a supplier. "S", "P", "V" and "B" all mean both. Unknown or
    ''' empty marks give a customer.
    ''' </summary>
    Private Function DajTypPartneraEnum(ByVal lOznac As String) As EnumTypPartnera
        Select Case lOznac
            Case "O"
                Return EnumTypPartnera.Odberatel
            Case "D"
                Return EnumTypPartnera.Dodavatel
            Case "S"
                Return EnumTypPartnera.Spolu
            Case "P"

                Return EnumTypPartnera.Spolu
            Case "V"
                Return EnumTypPartnera.Spolu
            Case "B"
                Return EnumTypPartnera.Spolu
            Case Else
                Return EnumTypPartnera.Odberatel

        End Select
    End Function

    ''' <summary>
    ''' Replaces the mark passed ByRef and also returns it: "O" and "D" become resource texts,
    ''' anything else becomes "Dod./Odb.".
    ''' </summary>
    Private Function DajOznacCely(ByRef oznac As String) As String
        Select Case oznac
            Case "O"
                oznac = My.Resources.Resources.Odberateľ
            Case "D"
                oznac = My.Resources.Resources.Dodávateľ
            Case Else
                oznac = "Dod./Odb."
        End Select
        Return oznac
    End Function
    ''' <summary>
    ''' Upserts an organisational unit from a row that is not marked deleted and has a non-blank
    ''' code. In the Oil variant a user with Funkcia equal to the unit code is also ensured, with
    ''' login and surname taken from the unit's description. AktualizujKontaktzDodod and
    ''' ImportOrganizacie later find that user.
    ''' </summary>
    Private Sub ImportOrgJed(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim orgjed As Cis_Orj
        Dim org_jed As String
        orgjed = DajVfpDbf(Of Cis_Orj)(row)
        If Not orgjed.del_zaznam Then
            org_jed = orgjed.org_jed
            If Not String.IsNullOrEmpty(org_jed.Trim) Then
                ImportPriebeh(org_jed)
                Dim neworgj As tOrganizacnaJednotka = Nothing
                neworgj = Me.DajObjekt(Of tOrganizacnaJednotka)(uow, CriteriaOperator.Parse($"OrgJed=?", org_jed))
                If Not neworgj Is Nothing Then
                    neworgj.Popis = orgjed.popis
                    neworgj.Save()
                    ' A user is created only when none has this Funkcia. An existing user keeps
                    ' its login and name even if the unit description changed.
                    If oAplikaciaData.SpolocneAppData.Oil Then
                        Dim uzivatel As tUzivatel = CType(uow.FindObject(GetType(tUzivatel), CriteriaOperator.Parse($"Funkcia = ?", org_jed)), tUzivatel)
                        If uzivatel Is Nothing Then
                            uzivatel = New tUzivatel(uow)
                            uzivatel.LoginMeno = neworgj.Popis
                            uzivatel.Funkcia = neworgj.OrgJed
                            uzivatel.Priezvisko = neworgj.Popis
                        End If
                    End If
                Else

                    Dim neworgj1 As New tOrganizacnaJednotka(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(neworgj1)
                    neworgj1.OrgJed = org_jed
                    neworgj1.Popis = orgjed.popis
                    neworgj1.Save()
                    If oAplikaciaData.SpolocneAppData.Oil Then
                        Dim uzivatel As tUzivatel = CType(uow.FindObject(GetType(tUzivatel), CriteriaOperator.Parse($"Funkcia = ?", org_jed)), tUzivatel)
                        If uzivatel Is Nothing Then
                            uzivatel = New tUzivatel(uow)
                            uzivatel.LoginMeno = neworgj1.Popis
                            uzivatel.Funkcia = neworgj1.OrgJed
                            uzivatel.Priezvisko = neworgj1.Popis
                        End If
                    End If
                End If

            End If
        End If
        ' Committed for every row, including deleted or blank ones.
        uow.CommitChanges()
    End Sub

    Private Sub DbfImportSkupObchodPartnerov()
        zapisLogovyRiadok("&WImport skupiny obchodných partnerov: " & FenrevelCestaCisel & "\CIS_SOP.dbf")

        ImportDbf(FenrevelCestaCisel, "CIS_SOP.dbf", GetType(tSkupinaPartnerov), "")
    End Sub
    ''' <summary>
    ''' Upserts a partner group keyed by SkupOd, refreshing the description. Rows marked deleted or
    ''' with a blank code are skipped, but the unit of work is still committed.
    ''' </summary>
    Private Sub ImportSkupOd(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim skupodo As Cis_Sop
        Dim skupod As String
        skupodo = DajVfpDbf(Of Cis_Sop)(row)
        If Not skupodo.del_zaznam Then

            skupod = skupodo.skupod
            If Not String.IsNullOrEmpty(skupod.Trim) Then
                ImportPriebeh(skupod)
                Dim newskupodo As tSkupinaPartnerov = Nothing
                newskupodo = Me.DajObjekt(Of tSkupinaPartnerov)(uow, CriteriaOperator.Parse($"SkupOd=?", skupod))

                If Not newskupodo Is Nothing Then
                    newskupodo.Popis = skupodo.popis
                    newskupodo.Save()

                Else

                    Dim newskupodo1 As New tSkupinaPartnerov(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(newskupodo1)
                    newskupodo1.SkupOd = skupod
                    newskupodo1.Popis = skupodo.popis
                    newskupodo1.Save()
                End If

            End If
        End If
        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Imports BAN_UCT.dbf rows whose z_r1 equals the organisation's. The helper carries the
    ''' organisation, so PridajBanUcet attaches the accounts to it. With Nothing the table is read
    ''' without a filter and without an organisation on the helper.
    ''' </summary>
    Private Function PridajBanUcty(ByVal neworg As tOrganizacia, ByVal luow As UnitOfWorkEcoSun) As Boolean
        Dim oDbfImport As New DbfImportHelper()

        Dim WhereString As String = String.Empty

        If Not neworg Is Nothing Then
            oDbfImport.Hladane_Z_r1 = neworg.z_r1
            oDbfImport.Organizacia = neworg

            Dim combinedZ_r1 As String = neworg.z_r1

            combinedZ_r1 = $" z_r1={DajVyrazPreHladanie(neworg.z_r1)}"


            WhereString = combinedZ_r1
        End If

        ' luow is passed so the accounts join the caller's unit of work and are committed together
        ' with the organisation.
        ImportDbf(ObneDorCesta, "BAN_UCT.dbf", GetType(tBankovyUcet), WhereString, oDbfImport, luow, False, True)
        oDbfImport.Dispose()
        oDbfImport = Nothing
    End Function

    Private Function PridajIcdph(ByVal neworg As tOrganizacia, ByVal luow As UnitOfWorkEcoSun) As Boolean
        Dim oDbfImport As New DbfImportHelper()

        Dim WhereString As String = String.Empty

        If Not neworg Is Nothing Then
            oDbfImport.Hladane_Z_r1 = neworg.z_r1
            oDbfImport.Organizacia = neworg

            Dim combinedZ_r1 As String = neworg.z_r1

            combinedZ_r1 = $" z_r1={DajVyrazPreHladanie(neworg.z_r1)}"


            WhereString = combinedZ_r1
        End If

        ImportDbf(ObneDorCesta, "Icdph.dbf", GetType(tIcdph), WhereString, oDbfImport, luow, False, True)
        oDbfImport.Dispose()
        oDbfImport = Nothing
    End Function

    ''' <summary>
    ''' Looks up an order by its trimmed number and assigns it to tzakazka. A missing order is first
    ''' imported from zakaz.dbf, taken from the year folder when Rok is set, and then looked up
    ''' again. If it is still missing, or the number is blank, tzakazka is left unchanged.
    ''' </summary>
    Public Sub PridelZakazku(ByRef tzakazka As tPripad, ByVal czak As String, ByVal uow As UnitOfWorkEcoSun)

        czak = czak.ToString.Trim
        If Not String.IsNullOrEmpty(czak) Then
            Dim pripad As tPripad = Me.DajObjekt(Of tPripad)(uow, CriteriaOperator.Parse($"{tPripad.Fields.Cislo.PropertyName}=?", czak))
            If pripad Is Nothing Then
                ' The order is imported through a separate ImportDbf call, while the second lookup
                ' uses the caller's uow. Whether the new order is visible there depends on how
                ' ImportDbf commits.
                DbfImportZakazky(czak, IIf(Not String.IsNullOrEmpty(Rok), True, False))
                pripad = Me.DajObjekt(Of tPripad)(uow, CriteriaOperator.Parse($"{tPripad.Fields.Cislo.PropertyName}=?", czak))

            End If
            If Not pripad Is Nothing Then
                tzakazka = pripad
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports the organisation's contact persons from kontakty.dbf filtered by z_r1 into luow. It
    ''' returns False early, without reading the table, when the organisation is Nothing or has no
    ''' z_r1.
    ''' </summary>
    Public Function PridajKontaktneOsoby(ByVal neworg As tOrganizacia, ByVal luow As UnitOfWorkEcoSun) As Boolean
        Dim oDbfImport As New DbfImportHelper()

        Dim WhereString As String = String.Empty

        If Not neworg Is Nothing Then
            If neworg.z_r1.IsEmpty Then Return False
            oDbfImport.Hladane_Z_r1 = neworg.z_r1
            oDbfImport.Organizacia = neworg

            Dim combinedZ_r1 As String = neworg.z_r1

            combinedZ_r1 = $" z_r1={DajVyrazPreHladanie(neworg.z_r1)}"


            WhereString = combinedZ_r1
        Else
            Return False
        End If

        ImportDbf(ObneDorCesta, "kontakty.dbf", GetType(tOsoba), WhereString, oDbfImport, luow, False, True)
        oDbfImport.Dispose()
        oDbfImport = Nothing
    End Function

    ''' <summary>
    ''' Imports the organisation's branches from prevadz.dbf filtered by z_r1 into luow, with the
    ''' same early exits as PridajKontaktneOsoby.
    ''' </summary>
    Public Function PridajPrevadzky(ByVal neworg As tOrganizacia, ByVal luow As UnitOfWorkEcoSun) As Boolean
        Dim oDbfImport As New DbfImportHelper()

        Dim WhereString As String = String.Empty

        If Not neworg Is Nothing Then
            If neworg.z_r1.IsEmpty Then Return False
            oDbfImport.Hladane_Z_r1 = neworg.z_r1
            oDbfImport.Organizacia = neworg

            Dim combinedZ_r1 As String = neworg.z_r1

            combinedZ_r1 = $" z_r1={DajVyrazPreHladanie(neworg.z_r1)}"

            WhereString = combinedZ_r1
        Else
            Return False
        End If

        ImportDbf(ObneDorCesta, "prevadz.dbf", GetType(tPrevadzka), WhereString, oDbfImport, luow, False, True)
        oDbfImport.Dispose()
        oDbfImport = Nothing
    End Function
    ''' <summary>
    ''' Imports product-group discounts for the organisation's z_r1 from cis_tz.dbf into luow. It is
    ''' called only in the Obvofen variant and has the same early exits as PridajKontaktneOsoby.
    ''' </summary>
    Public Function PridajTovarovoOdberatelZlavy(ByVal neworg As tOrganizacia, ByVal luow As UnitOfWorkEcoSun) As Boolean
        Dim oDbfImport As New DbfImportHelper()

        Dim WhereString As String = String.Empty

        If Not neworg Is Nothing Then
            If neworg.z_r1.IsEmpty Then Return False
            oDbfImport.Hladane_Z_r1 = neworg.z_r1
            oDbfImport.Organizacia = neworg

            Dim combinedZ_r1 As String = neworg.z_r1

            combinedZ_r1 = $" z_r1={DajVyrazPreHladanie(neworg.z_r1)}"

            WhereString = combinedZ_r1
        Else
            Return False
        End If

        ImportDbf(ObneDorCesta, "cis_tz.dbf", GetType(tTovarOdberatelZlava), WhereString, oDbfImport, luow, False, True)
        oDbfImport.Dispose()
        oDbfImport = Nothing
    End Function

    ''' <summary>
    ''' OasisDododVsetky imports every row, including those with a nonzero rok12.
    ''' OasisDododFullPovolene skips such rows and can be limited to one z_r1. OasisDododAkt reads
    ''' only rows changed since the last import. OnlyClients is another name for
    ''' OasisDododFullPovolene.
    ''' </summary>
    Public Enum ImportModeDdod
        OasisDododVsetky = 0
        OasisDododFullPovolene = 1
        OasisDododAkt = 2
        OnlyClients = OasisDododFullPovolene
    End Enum

    ''' <summary>
    ''' Runs the DODOD.dbf import in the chosen mode, optionally for a single z_r1 and from the year
    ''' folder. Returns the helper's JeToOK, which ImportOrganizacie sets only when a searched
    ''' partner already existed. A full import or a missing partner therefore returns False.
    ''' </summary>
    Public Function DbfImportDodod(ByVal ImportMode As ImportModeDdod, ByVal lHladaneZ_r1 As String, HladajVRoku As Boolean) As Boolean
        Dim prv As Boolean = False
        Dim oDbfImport As New DbfImportHelper()
        oDbfImport.Hladane_Z_r1 = lHladaneZ_r1
        Dim Where1String As String = String.Empty
        Dim Where2String As String = String.Empty
        Dim hladajemeom = False
        If Not String.IsNullOrEmpty(lHladaneZ_r1) Then
            Where1String = $" z_r1={DajVyrazPreHladanie(lHladaneZ_r1)}"
            hladajemeom = True
        End If

        ' The "all" mode works through the instance flag read by ImportOrganizacie. The flag is
        ' reset after the import, so later calls in other modes skip rows with a nonzero rok12
        ' again.
        If ImportMode = ImportModeDdod.OasisDododVsetky Then
            ImportDododVsetky = True

        ElseIf ImportMode = ImportModeDdod.OasisDododFullPovolene Then
            If Not String.IsNullOrEmpty(lHladaneZ_r1) Then Where2String = Where1String
        ElseIf ImportMode = ImportModeDdod.OasisDododAkt Then
            ' Rows changed from the day before the last import onward are read again, so changes
            ' from that last day are not missed. With no previous import, Date.MinValue is used
            ' unchanged. The date is written as an unpadded year-month-day literal inside {^…}.
            Dim dzen As Date
            If LastImportDate = Date.MinValue Then
                dzen = LastImportDate
            Else
                dzen = LastImportDate.AddDays(-1)
            End If
            Dim den_All As String = $"{dzen.Year}-{dzen.Month}-{dzen.Day}"
            Where2String = " dat_zmen>={^" & String.Format("{0}", den_All) & "}"
        End If
        Dim cesta As String

        If Not HladajVRoku Then
            cesta = ObneDorCesta
        Else
            cesta = ObneDorRokCesta
        End If

        zapisLogovyRiadok("&WImport organizácií: " & cesta & "\DODOD.dbf")

        ' In "all" and "changed" modes the z_r1 value only reaches the helper as Hladane_Z_r1.
        ' Only OasisDododFullPovolene turns it into a filter on the table.
        ImportDbf(cesta, "DODOD.dbf", GetType(tOrganizacia), Where2String, oDbfImport, Nothing, True, hladajemeom)
        prv = oDbfImport.JeToOK
        oDbfImport.Dispose()
        oDbfImport = Nothing
        ' Reset here so the all-rows setting never outlives this call.
        ImportDododVsetky = False
        Return prv
    End Function

    ''' <summary>
    ''' Importuje sa len jeden z√°znam
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="uow"></param>
    ''' <param name="ImportHelper"></param>
    Public Sub ImportujPoznamkuKObjektu(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        ' The text is written only when a target object of type XPObjectObneDor was set on the
        ' helper.
        Dim pozn As Poznamky = DajVfpDbf(Of Poznamky)(row)
        If Not Object.ReferenceEquals(ImportHelper, Nothing) Then
            If Not Object.ReferenceEquals(ImportHelper.XpObjekt, Nothing) Then
                If Not Object.ReferenceEquals(ImportHelper.XpObjekt, Nothing) AndAlso TypeOf ImportHelper.XpObjekt Is XPObjectObneDor Then
                    ZapisPoznamku(ImportHelper.XpStlpec, ImportHelper.XpObjekt, pozn.text)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Importuje sa len jeden z√°znam
    ''' </summary>
    ''' <param name="objekt"></param>
    ''' <param name="stlpecXpoPOznamky"></param>
    ''' <param name="vezba"></param>
    ''' <param name="komu"></param>
    ''' <param name="luow"></param>
    Public Sub ImportujPoznamkuKObjektu(ByVal objekt As XPObjectObneDor, ByVal stlpecXpoPOznamky As String, ByVal vezba As String, ByVal komu As String, ByVal luow As UnitOfWorkEcoSun)
        ' Reads poznamky.dbf rows whose kluc equals vezba and whose komu equals komu. The target
        ' object and property are placed on the helper so the row handler can write the text into
        ' them. The object is cleared again afterwards.
        Dim oDbfImport As New DbfImportHelper()

        oDbfImport.XpObjekt = objekt
        oDbfImport.TypImp = 10
        oDbfImport.XpStlpec = stlpecXpoPOznamky
        Dim WhereString As String = vezba
        ' Both values go through DajVyrazPreHladanie. The filter is built only from them; the
        ' earlier assignment of vezba is overwritten.
        WhereString = $" kluc = {DajVyrazPreHladanie(vezba)} And komu = {DajVyrazPreHladanie(komu)}"
        ImportDbf(FenrevelCestaSubor, "poznamky.dbf", GetType(ImpNetPar), WhereString, oDbfImport, luow, False, True)
        ' Cleared before Dispose so the helper does not keep the target object alive.
        oDbfImport.XpObjekt = Nothing
        oDbfImport.Dispose()
        oDbfImport = Nothing
    End Sub
    ''' <summary>
    ''' Writes a line to the shared "Import_hlavny" log and creates the logger on the first call.
    ''' </summary>
    Private Sub zapisLogovyRiadok(ByVal huba As String)
        Dim infotext As String = huba
        If myLogger Is Nothing Then myLogger = Logger.GetLogger(oAplikaciaData, "Import_hlavny")

        myLogger.ReportInfo(infotext)
    End Sub

    ''' <summary>
    ''' Finds an object of type T whose property equals the value. Strings are compared trimmed and
    ''' lower-cased, other values as they are. With PridajNovy a missing object is created with that
    ''' property set. Values that DataSpolFun.MaHodnotu rejects return Nothing without a search.
    ''' </summary>
    Public Function DajObjekt(Of T As XPObjectObneDor)(ByVal NazovProperty As String, ByVal HodnotaProperty As Object, ByVal uow As UnitOfWorkSun, Optional ByVal PridajNovy As Boolean = False) As T
        Dim neviemcoto As T
        neviemcoto = Nothing
        If Not DataSpolFun.MaHodnotu(HodnotaProperty) Then Return neviemcoto
        Dim operat As CriteriaOperator
        ' Only string values get the lower() comparison. Example: " ABC " looks for
        ' lower(Property) = "abc".
        If TypeOf HodnotaProperty Is String Then
            operat = CriteriaOperator.Parse($"lower({NazovProperty})=?", HodnotaProperty.ToString.Trim.ToLower)
        Else
            operat = CriteriaOperator.Parse($"{NazovProperty}=?", HodnotaProperty)
        End If
        neviemcoto = DajObjekt(Of T)(uow, operat, PridajNovy, NazovProperty, HodnotaProperty)
        Return neviemcoto
    End Function
    ''' <summary>
    ''' Searches the per-type cache first, then the database through the unit of work, and caches
    ''' any hit. With PridajNovy, creates a new T when both miss and sets NazovProperty to
    ''' HodnotaProperty. Without a property name, creation relies on SetMemberValue accepting an
    ''' empty name.
    ''' </summary>
    Public Function DajObjekt(Of T As XPObjectObneDor)(ByVal uow As UnitOfWorkSun, ByVal criteria As CriteriaOperator, Optional ByVal PridajNovy As Boolean = False, Optional NazovProperty As String = "", Optional HodnotaProperty As Object = Nothing) As T
        Dim ord As XPCollectionSun = Nothing
        Dim mojT As T = Nothing
        mojT = Nothing
        ' The cache holds one collection per type, tied to the unit of work that created it.
        Ciselniky.TryGetValue(GetType(T), ord)

        If ord Is Nothing Then
            ord = New XPCollectionSun(uow, GetType(T))
            Ciselniky.Add(GetType(T), ord)
        Else
            ' A collection from another unit of work is dropped and rebuilt for this one, so its
            ' objects are not handed out in the wrong session.
            If Not ord.Session Is uow Then
                ord = Nothing
                Ciselniky.Remove(GetType(T))
                ord = New XPCollectionSun(uow, GetType(T))
                Ciselniky.Add(GetType(T), ord)

            End If
        End If
        mojT = ord.NajdiObjekt(Of T)(criteria)

        ' A database hit is added to the cache, so the next lookup with the same criteria does not
        ' query again.
        If mojT Is Nothing Then
            mojT = uow.FindObject(Of T)(criteria)
            If Not mojT Is Nothing Then
                ord.Add(mojT)
            Else

                ' The new object is created in uow but not added to the cache. A later call with
                ' the same criteria looks it up through FindObject again.
                If PridajNovy Then
                    mojT = CType(System.Activator.CreateInstance(GetType(T), uow), T)
                    mojT.SetMemberValue(NazovProperty, HodnotaProperty)
                End If

            End If
        Else
            ' A cached object that belongs to another unit of work, or whose Uow cannot be read,
            ' makes the whole cache stale.
            Dim novy As Boolean = False
            Try
                novy = Not mojT.Uow Is uow
            Catch ex As Exception
                novy = True

            End Try

            ' Every cached collection is disposed and the cache emptied, then the lookup repeats
            ' once with an empty cache. The retry does not pass PridajNovy, so on this path a
            ' missing object is not created.
            If novy Then

                For Each iciselnik In Ciselniky
                    iciselnik.Value.Dispose()
                Next
                Ciselniky.Clear()
                mojT = DajObjekt(Of T)(uow, criteria)
            End If

        End If

        Return mojT
    End Function
End Class
