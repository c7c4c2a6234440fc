' Brings records from dBase tables into the application's business objects, one table or group of
' tables per import step. PoInicializacii must run first. It finds the folder for shared reference
' data, reading par_sys.dbf when no folder is set yet, and loads VAT periods and coefficients.
' Import then picks a step by its code, and each step hands a folder, a file, a target type, an
' optional filter and an optional DbfImportHelper to the inherited ImportDbf. Several routines
' create their own helper, set TypImp or Tpoh on it to steer how rows are handled, and dispose it
' when the read is done.
Imports System.IO
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel.ImportVfp
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

#Region "Premenne"
    Private vfpDranodor As List(Of ObneDor.EcoSun.Dbf.Import.Dranodor)
#End Region

#Region "netDranodor"
    Private netDranodor As List(Of NetRekapitulacia)
#End Region

    ''' <summary>
    ''' Passed as the third argument to DbfImportUzivatelov when the Uzivatelia step reads the
    ''' uzivatel table under the root folder.
    ''' </summary>
    Private Const STR_UZIV_OAU As String = "OAU"

    ''' <summary>
    ''' Set in PoInicializacii from DataRok for the oasisw\obrazky folder under Cesta and the
    ''' current Rok. It is Friend, so other parts of this partial class can read it.
    ''' </summary>
    Friend FenrevelCestaObrazky As String

    Private NeprenasatPoznamkuOrganizacie As Boolean

#Region "NS"
    Private _ZoznamUowPoRokoch As Dictionary(Of String, UnitOfWorkEcoSun)
#End Region

#Region "Premenne"
    Private lCitlivostDranodor As Decimal = 0.01D

    ''' <summary>
    ''' Reset to 0 at the start of KontrolaKartDranodor and of KontrolaUhradyNuhradene, so a value
    ''' left by an earlier check does not carry into the next one.
    ''' </summary>
    Private NenajdenyObjekt As Integer = 0
#End Region

    Private porCisloPol As Integer = 0
    Private AkySklad As String = String.Empty

    Public ZoznamObjektov As New Dictionary(Of String, String)

#Region "NS"

    ''' <summary>
    ''' Because the dictionary is Shared, every instance of this importer uses the same one, and its
    ''' entries outlive any single import run.
    ''' </summary>
    Public Shared OdlozeneMj01 As New Dictionary(Of String, Cis_mjPom)

#End Region

    Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun, ByVal lParametre As ImportVfpEcosunParametre)
        MyBase.New(lAplikaciaData, lParametre)
    End Sub


    ''' <summary>
    ''' The base initialization runs first. The reference-data path is resolved next, because the
    ''' VAT period fill and the later steps that read cis_tz.dbf or COL_SADZ.dbf depend on it.
    ''' </summary>
    Public Overrides Sub PoInicializacii()
        MyBase.PoInicializacii()

        FenrevelCestaObrazky = DataRok(Cesta & "\oasisw\obrazky", Rok)

        ' par_sys.dbf is read only when no reference path has been set yet, so a path set earlier
        ' is kept. A throwaway helper carries an ImpNetRozne in par_sys mode. After the read, its
        ' NavratText becomes the path and its Cislo1 becomes PocetZnakovPodsklad.
        If FenrevelObneDorCesta.IsEmpty Then
            Dim ImportHelper = New DbfImportHelper
            Dim parN As New ImpNetRozne With {.CoRobim = eImpNetRozne.par_sys}
            ImportHelper.Parametre = parN
            ImportDbf(FenrevelCestaCisel, "par_sys.dbf", GetType(ImpNetRozne), String.Empty, ImportHelper, Nothing, False, False)
            FenrevelObneDorCesta = DirectCast(ImportHelper.Parametre, ImpNetRozne).NavratText
            PocetZnakovPodsklad = DirectCast(ImportHelper.Parametre, ImpNetRozne).Cislo1
        End If
        ' ObneDorCesta must be set before the VAT periods are filled and before any step that
        ' reads cis_tz.dbf or COL_SADZ.dbf from this path.
        ObneDorCesta = FenrevelObneDorCesta

        ' VAT periods come from the reference path and the VAT coefficients from DphCestaCisel.
        ' Both are filled here during initialization, before Import handles any step.
        NaplnObdobiaDPH(FenrevelObneDorCesta)

        NaplnKoeficientyDPH(DphCestaCisel)

    End Sub

    ''' <summary>
    ''' Runs one import step per call. If PrerusenyImport is set, the step is skipped and only
    ''' DajKoniecImport runs. Otherwise DajKoniecImport runs after the Select on every normal exit,
    ''' even when the code matched no case.
    ''' </summary>
    Public Overrides Sub Import(ByVal coImp As Integer, ByVal ImportHelper As DbfImportHelper)
        If PrerusenyImport Then
            DajKoniecImport()
            Return
        End If


        ' A code that matches no case, or one of the empty cases at the end, imports nothing, but
        ' the import is still ended below.
        Select Case coImp
            Case eVfpEcosunImport.Uzivatelia
                DbfImportUzivatelov(FenrevelCestaRoot, "uzivatel", STR_UZIV_OAU)

            Case eVfpEcosunImport.FenrevelParamDokladov
                DbfImportFenrevelParamDokladov()

            Case eVfpEcosunImport.FenrevelCisMJ
                DbfImportFenrevelCisMJ()

            Case eVfpEcosunImport.skupkar
                DbfImportSkupinovychKariet()

            ' This step also reads the three discount tables right after the groups, in this
            ' order. Choosing FenrevelTovarOdberZlava alone runs only the second of them.
            Case eVfpEcosunImport.FenrevelCisMatSkup
                DbfImportFenrevelCisMatSkup()
                DbfImportFenrevelTovarOdberZlava()
                DbfImportFenrevelCisMnozstevneZlavy()
                DbfImportFenrevelCisObratoveZlavy()
            Case eVfpEcosunImport.FenrevelTovarOdberZlava
                DbfImportFenrevelTovarOdberZlava()
            Case eVfpEcosunImport.FenrevelCisSkl
                DbfImportFenrevelCisSkl(ImportHelper)

            ' The warehouse-card step reads the C_sklepo data before the warehouse table, and both
            ' reads get the caller's helper.
            Case eVfpEcosunImport.SkladovaKarta
                DbfImportFenrevelC_sklepo(ImportHelper)
                DbfImportFenrevelCisSkl(ImportHelper)

            ' Card pictures are imported before material-group pictures, and neither read gets a
            ' helper.
            Case eVfpEcosunImport.Obrazky
                ImportKartyObrazky(Nothing)
                ImportMatskupObrazky(Nothing)

            Case eVfpEcosunImport.FenrevelDoklady
                DbfImportFenrevelDoklady(ImportHelper)

            Case eVfpEcosunImport.FenrevelObjednavky
                DbfImportFenrevelObjednavok(ImportHelper)

            ' The texts also target tDokladTyp, and they are read after the document types from
            ' CIS_POH.dbf and after the transport table.
            Case eVfpEcosunImport.FenrevelTexty
                DbfImportFenrevelCisTypDoklad()
                DbfImportFenrevelDoprava()
                DbfImportFenrevelTexty1()

            Case eVfpEcosunImport.Predkontacie
                DbfImportFenrevelPredkontacii()

            Case eVfpEcosunImport.Pcenniky
                ' Price lists always bring in the packaging balances too. Norritec runs only the
                ' balances.
                DbfImportPceny(Nothing, Nothing)
                DbfImportSaldoObalov()

            Case eVfpEcosunImport.ColnySadzobnik
                DbfImportFenrevelColnySadzobnik()

            Case eVfpEcosunImport.Komponentar
                DbfImportKomponentar()

            Case eVfpEcosunImport.Norritec
                DbfImportSaldoObalov()

            ' The six production imports run in this fixed order. Only the production order and
            ' task ticket imports receive the caller's helper.
            Case eVfpEcosunImport.VyrobneTriedy
                DbfImportPracTriedy()
                DbfImportOperacie()
                DbfImportVykonNormy()
                DbfImportKmenOSC()
                DbfImportVyrobnyPrikaz(ImportHelper)
                DbfImportUkolovyListok(ImportHelper)

            Case eVfpEcosunImport.ShopZakaznikeKarty ' shop
                DbfImportShopZakaznikeKarty(ImportHelper)

            Case eVfpEcosunImport.ShopAllBlok ' shop
                DbfImportShopAllBlok(ImportHelper)

            Case eVfpEcosunImport.ShopCisKar ' shop
                DbfImportShopCisKar(ImportHelper)

            ' spustiBatch reads TypImp from the helper, so the step is skipped when no helper is
            ' given.
            Case eVfpEcosunImport.SpustiBatch
                If ImportHelper IsNot Nothing Then spustiBatch(ImportHelper)

            ' Issued-side payments are compared first, then received-side ones. Each call builds
            ' and disposes its own helper.
            Case eVfpEcosunImport.Uhrady
                ZrovnajUhrady(MovementType.VE)
                ZrovnajUhrady(MovementType.PE)


            ' The VE check runs before the PE check, and each reads its own NET_ saldo file.
            Case eVfpEcosunImport.UhradyNUhradene
                KontrolaUhradyNuhradene(eVfpFenrevelImport.UhradyKoVE)
                KontrolaUhradyNuhradene(eVfpFenrevelImport.UhradyKoPE)

            Case eVfpEcosunImport.DranodorKontrola
                KontrolaKartDranodor()

            Case eVfpEcosunImport.IndividualnyCennik
                DbfImportIndividualnyCennik()

            Case eVfpEcosunImport.DalsieEAN
                DbfImportDalsieEAN()

            Case eVfpEcosunImport.ImportFIFOF
                DbfImportFIFOF()
            Case eVfpEcosunImport.ImportFIFOP
                DbfImportFIFOP()
            Case eVfpEcosunImport.ImportFIFOV
                DbfImportFIFOV()
            Case eVfpEcosunImport.ImportFIFOuhrada
                DbfImportFIFOuhrada()
            Case eVfpEcosunImport.ImportPSC
                DbfImportPSCBaz()
            Case eVfpEcosunImport.ImportSZ
                DbfImportSZ()
            Case eVfpEcosunImport.ImportCisAuto
                DbfImportCisAuto()
            Case eVfpEcosunImport.ImportVyrobneCisla
                DbfImportVyrobneCisla(ImportHelper)
            Case eVfpEcosunImport.ImportHistoriaCien
                DbfImportFenrevelHistoriaCien()
            ' These codes are accepted but run nothing in this class. They fall through to
            ' DajKoniecImport.
            Case eVfpEcosunImport.skupkarStavSkup
            Case eVfpEcosunImport.DopredajneMnozstvaSumaKodov
            Case eVfpEcosunImport.DoMisuZaznamPohyb
            Case eVfpEcosunImport.Nedodane
            Case eVfpEcosunImport.DoplCis_poh
            Case eVfpEcosunImport.Dodavatelske_blo
            Case eVfpEcosunImport.Obchodni
            Case eVfpEcosunImport.OznacOrganizacie
            Case eVfpEcosunImport.SumObjednavok
            Case eVfpEcosunImport.SumOBjednavoknazakx
            Case eVfpEcosunImport.IdentifikacaciaKariet
            Case eVfpEcosunImport.RozpadOdbytuPodlaKariet
            Case eVfpEcosunImport.ZostatkyKusovnikaP1
            Case eVfpEcosunImport.VyrobneCislaKeyWord
            Case eVfpEcosunImport.VyrobneCislaHesla
            Case eVfpEcosunImport.ZostatkyKusovnikaP2
        End Select

        DajKoniecImport()

    End Sub

    ''' <summary>
    ''' Reads kluc.lic from the reference root through an ImpNetRozne in kluc mode. Nothing is read
    ''' back from the helper afterwards, so any effect comes from how rows are handled in that mode.
    ''' </summary>
    Public Overrides Sub ImportLicenciiPocet()
        Dim ImportHelper = New DbfImportHelper
        Dim parN As New ImpNetRozne With {.CoRobim = eImpNetRozne.kluc}
        ImportHelper.Parametre = parN

        ImportDbf(FenrevelCestaCiselRoot, "kluc.lic", GetType(ImpNetRozne), String.Empty, ImportHelper, Nothing, False, False)


    End Sub


#Region "NS"
    ''' <summary>
    ''' Only TypImp 1 does anything; every other value returns without work. Both BatchUpdate calls
    ''' share one unit of work. Each gets a factory for an object with ImportovanaVFP set to False,
    ''' and the third argument is True for cards and False for catalog entries.
    ''' </summary>
    Private Sub spustiBatch(importHelper As DbfImportHelper)

        Select Case importHelper.TypImp
            Case 1
                ' entita na vytvorenie UOW
                Using Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)
                    Uow.BatchUpdate(Of tKarta)(
                        Function() New tKarta(Uow) With {.ImportovanaVFP = False},
                        Nothing,
                        True)
                    Uow.BatchUpdate(Of tKatalog)(
                        Function() New tKatalog(Uow) With {.ImportovanaVFP = False},
                        Nothing,
                        False)
                End Using
        End Select

    End Sub

#End Region

#Region "DBF Importy"

    ''' <summary>
    ''' With a helper that carries EAN_ZK, only rows whose EAN equals that value are read, using the
    ''' literal built by DajVyrazPreHladanie. Without a helper, or with an empty EAN_ZK, the whole
    ''' of Zakaznik.dbf is imported.
    ''' </summary>
    Private Sub DbfImportShopZakaznikeKarty(ImportHelper As DbfImportHelper)
        Dim FiltrSql As String = String.Empty

        If ImportHelper IsNot Nothing Then
            If Not ImportHelper.EAN_ZK.IsEmpty Then FiltrSql = $" EAN ={DajVyrazPreHladanie(ImportHelper.EAN_ZK)} "
        End If


        ImportDbf(FenrevelCestaZakaznickeKarty, "Zakaznik.dbf", GetType(tZakaznickaKarta), FiltrSql, ImportHelper, Nothing, False, False)


    End Sub

    ''' <summary>
    ''' The filter stays empty, so every row of All_blok.dbf from the customer-card folder is passed
    ''' to the card-movement type.
    ''' </summary>
    Private Sub DbfImportShopAllBlok(ImportHelper As DbfImportHelper)
        Dim FiltrSql As String = String.Empty

        ImportDbf(FenrevelCestaZakaznickeKarty, "All_blok.dbf", GetType(tZakaznickaKartaPohyb), FiltrSql, ImportHelper, Nothing, False, False)


    End Sub

    Private Sub DbfImportShopCisKar(ImportHelper As DbfImportHelper)
        Dim FiltrSql As String = String.Empty

        ImportDbf(FenrevelCestaZakaznickeKarty, "cis_kar.dbf", GetType(tZakaznickaKartaTypSkupina), FiltrSql, ImportHelper, Nothing, False, False)


    End Sub


    ''' <summary>
    ''' Like the other FIFO readers below, this logs a separator and the full source path, then
    ''' imports the whole file with no filter and no helper.
    ''' </summary>
    Private Sub DbfImportFIFOF()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import FIFOF z VFP: " & FenrevelCestaSubor & "\fifof.dbf")
        ImportDbf(FenrevelCestaSubor, "fifof.dbf", GetType(tPomFifoF), "", Nothing, Nothing, False, False) ' tPomFifoF
    End Sub

    Private Sub DbfImportFIFOP()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import FIFOP z VFP: " & FenrevelCestaSubor & "\fifop.dbf")
        ImportDbf(FenrevelCestaSubor, "fifop.dbf", GetType(tPomFifoP), "", Nothing, Nothing, False, False) ' tPomFifoP
    End Sub

    Private Sub DbfImportFIFOV()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import FIFOV z VFP: " & FenrevelCestaSubor & "\fifov.dbf")
        ImportDbf(FenrevelCestaSubor, "fifov.dbf", GetType(tPomFifoV), "", Nothing, Nothing, False, False) ' tPomFifoV
    End Sub

    ''' <summary>
    ''' The payments file is read from FenrevelCestaSubor into tSaldoPol. ZrovnajUhrady reads
    ''' VE_uhra.dbf from FenrevelCestaSuborRoot into tSaldo instead.
    ''' </summary>
    Private Sub DbfImportFIFOuhrada()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import FIFO uhrada z VFP: " & FenrevelCestaSubor & "\ve_uhra.dbf")
        ImportDbf(FenrevelCestaSubor, "ve_uhra.dbf", GetType(tSaldoPol), "", Nothing, Nothing, False, False) ' tSaldoPol
    End Sub

    ''' <summary>
    ''' Reads zakaznik.dbf from FenrevelCestaSubor, not from the customer-card folder that
    ''' DbfImportShopZakaznikeKarty uses, but into the same tZakaznickaKarta type.
    ''' </summary>
    Private Sub DbfImportPSCBaz()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import PSC z VFP: " & FenrevelCestaSubor & "\zakaznik.dbf")
        ImportDbf(FenrevelCestaSubor, "zakaznik.dbf", GetType(tZakaznickaKarta), "", Nothing, Nothing, False, False) ' tZakaznickaKarta
    End Sub

    Private Sub DbfImportCisAuto()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import číselníka áut z VFP: " & FenrevelCestaCisel & "\cis_auto.dbf")
        ImportDbf(FenrevelCestaCisel, "cis_auto.dbf", GetType(tZariadenie), "", Nothing, Nothing, False, False) ' tZariadenie
    End Sub

    Private Sub DbfImportSZ()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import SZ z VFP: " & FenrevelCestaSubor & "\sz.dbf")
        ' The shared flag BeziImportSZ is raised only for the duration of the sz.dbf read and
        ' lowered right after it.
        BeziImportSZ = True
        ImportDbf(FenrevelCestaSubor, "sz.dbf", GetType(tPripad), "", Nothing, Nothing, False, False) ' tPripad
        BeziImportSZ = False
    End Sub


    Private Sub DbfImportDalsieEAN()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import ďalších EAN: " & FenrevelCestaSubor & "\extra_cmat.dbf")
        ImportDbf(FenrevelCestaSubor, "extra_cmat.dbf", GetType(tEANKarty), "", Nothing, Nothing, False, True)
    End Sub


    ''' <summary>
    ''' Both the Pcenniky step and the Norritec step call this, so packaging balances are read in
    ''' either case.
    ''' </summary>
    Private Sub DbfImportSaldoObalov()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import norritec obalov: " & FenrevelCestaSubor & "\obal_o.dbf")
        ImportDbf(FenrevelCestaSubor, "obal_o.dbf", GetType(tKartaStavOrganizacia), "", Nothing, Nothing, False, False)
    End Sub


    ''' <summary>
    ''' The caller's helper is passed through unchanged and may be Nothing.
    ''' </summary>
    Private Sub DbfImportVyrobneCisla(importHelper As DbfImportHelper)
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import výrobných čísiel: " & FenrevelCestaSubor & "\vyrcis.dbf")
        ImportDbf(FenrevelCestaSubor, "vyrcis.dbf", GetType(tVyrobneCislo), "", importHelper, Nothing, False, False)
    End Sub


    ''' <summary>
    ''' Runs the catalog check with TypImp 40 against NET_dranodor_S.dbf in the NET root folder. If
    ''' the file is missing, nothing is imported and two &amp;C log lines ask for the source export
    ''' to be run. The helper is disposed on both paths.
    ''' </summary>
    Private Sub KontrolaKartDranodor()
        Dim ImportHelper = New DbfImportHelper
        Dim cbmDorov As String = String.Empty

        ImportHelper.TypImp = 40

        Dim fi As FileInfo = Nothing


        NenajdenyObjekt = 0


        'Načítanie subory dranodor
        fi = New FileInfo(Retazce.AddBs(FenrevelCestaEcosunNetRoot) & "NET_dranodor_S.dbf")

        ' This is a dBase filter expression: rows whose ido is blank or exactly 'O' are read, and
        ' a row with any other ido value is skipped.
        cbmDorov = " Empty(ido) or ido='O'"

        If fi.Exists Then
            ImportDbf(FenrevelCestaEcosunNetRoot, fi.Name, GetType(tKatalog), cbmDorov, ImportHelper, Nothing, False, False)
        Else
            zapisLogovyRiadok("&C Neexistuje súbor " & fi.FullName)
            zapisLogovyRiadok("&C Spustite voľbu v WinOasis Dranodor celkom. ")
        End If

        ImportHelper.Dispose()
        ImportHelper = Nothing

    End Sub

    ''' <summary>
    ''' letpoh must be UhradyKoVE or UhradyKoPE. For any other value fi stays Nothing and the Exists
    ''' check throws. The enum value itself becomes TypImp, and the whole saldo file is read,
    ''' because the filter stays empty.
    ''' </summary>
    Private Sub KontrolaUhradyNuhradene(letpoh As eVfpFenrevelImport)
        Dim ImportHelper = New DbfImportHelper
        Dim cbmDorov As String = String.Empty
        Dim fi As FileInfo = Nothing


        NenajdenyObjekt = 0

        ImportHelper.TypImp = letpoh

        If letpoh = eVfpFenrevelImport.UhradyKoVE Then
            fi = New FileInfo(Retazce.AddBs(FenrevelCestaEcosunNetRoot) & "NET_VeSaldo.dbf")
        ElseIf letpoh = eVfpFenrevelImport.UhradyKoPE Then
            fi = New FileInfo(Retazce.AddBs(FenrevelCestaEcosunNetRoot) & "NET_PeSaldo.dbf")
        End If

        If fi.Exists Then
            ImportDbf(FenrevelCestaEcosunNetRoot, fi.Name, GetType(tSaldo), cbmDorov, ImportHelper, Nothing, False, False)
        Else
            zapisLogovyRiadok("&C Neexistuje súbor " & fi.FullName)
            zapisLogovyRiadok("&C Spustite voľbu v WinOasis neuhradene faktury opis obrazovky bez preuhradenych. ")
        End If

        ImportHelper.Dispose()
        ImportHelper = Nothing
    End Sub


    ''' <summary>
    ''' Tpoh records the side being compared, and TypImp is 1 for VE and 2 for PE. For any other
    ''' movement type nothing is read, but the helper is still disposed.
    ''' </summary>
    Private Sub ZrovnajUhrady(letpoh As MovementType)

        Dim ImportHelper = New DbfImportHelper
        Dim cbmDorov As String = String.Empty


        ImportHelper.Tpoh = letpoh

        Dim sF As String = String.Empty
        ' Only payments dated in year 2000 or later are read; a row from 1999 is skipped.
        sF = String.Format(" YEAR(datum_u)>=2000")
        cbmDorov = sF

        If letpoh = MovementType.VE Then
            ImportHelper.TypImp = 1
            ImportDbf(FenrevelCestaSuborRoot, "VE_uhra.dbf", GetType(tSaldo), cbmDorov, ImportHelper, Nothing, False, False)
        ElseIf letpoh = MovementType.PE Then
            ImportHelper.TypImp = 2
            ImportDbf(FenrevelCestaSuborRoot, "PE_uhra.dbf", GetType(tSaldo), cbmDorov, ImportHelper, Nothing, False, False)
        End If

        ImportHelper.Dispose()
        ImportHelper = Nothing
    End Sub


#Region "Doklady"

    ''' <summary>
    ''' Reads the six document-parameter tables in this fixed order, each paired with its movement
    ''' type.
    ''' </summary>
    Private Sub DbfImportFenrevelParamDokladov()
        ImportFenrevelParDokladov("par_ve", MovementType.VE)
        ImportFenrevelParDokladov("par_vi", MovementType.VI)
        ImportFenrevelParDokladov("par_pe", MovementType.PE)
        ImportFenrevelParDokladov("par_pi", MovementType.PI)
        ImportFenrevelParDokladov("par_od", MovementType.OD_PFV)
        ImportFenrevelParDokladov("par_ov", MovementType.OV_PFD)
    End Sub

    ''' <summary>
    ''' Needs a helper, because Tpoh picks the file: OD_PFV reads objd.dbf and OV_PFD reads
    ''' objV.dbf. Any other Tpoh reads nothing.
    ''' </summary>
    Private Sub DbfImportFenrevelObjednavok(importHelper As DbfImportHelper)
        Dim FiltrSql As String = String.Empty

        If importHelper Is Nothing Then
            Exit Sub
        End If


        ' If RokAppData is Nothing, the ?. test yields Nothing and VB treats it as False, so no
        ' orders are read; the same happens for an empty year. The filter keeps rows whose Datum_v
        ' falls in that year, plus every TRV row whatever its date.
        If Not FenrevelParametre.RokAppData?.IsEmpty Then
            FiltrSql = String.Format(" year(Datum_v)={0} Or typ=""TRV""", FenrevelParametre.RokAppData)

            Select Case importHelper.Tpoh
                Case MovementType.OD_PFV
                    ImportDbf(FenrevelCestaSuborRoot, "objd.dbf", GetType(OrderDocument), FiltrSql, importHelper, Nothing, False, False)
                Case MovementType.OV_PFD
                    ImportDbf(FenrevelCestaSuborRoot, "objV.dbf", GetType(tDokladOVPFD), FiltrSql, importHelper, Nothing, False, False)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Needs a helper, whose Tpoh picks one of four document files, all read unfiltered. Any other
    ''' Tpoh imports nothing.
    ''' </summary>
    Private Sub DbfImportFenrevelDoklady(ImportHelper As DbfImportHelper)
        Dim FiltrSql As String = String.Empty

        If ImportHelper Is Nothing Then
            Exit Sub
        End If


        Select Case ImportHelper.Tpoh

            Case MovementType.VE
                FiltrSql = String.Empty
                ImportDbf(FenrevelCestaSubor, "VE.dbf", GetType(tDokladVE), FiltrSql, ImportHelper, Nothing, False, False)

            Case MovementType.PE

                ' VAT rates are installed immediately before received documents are read, so this
                ' runs on every PE import.
                ImportSadziebDPH()
                ImportDbf(FenrevelCestaSubor, "PE.dbf", GetType(tDokladPE), String.Empty, ImportHelper, Nothing, False, False)

            Case MovementType.VI
                ImportDbf(FenrevelCestaSubor, "VI.dbf", GetType(tDokladVI), String.Empty, ImportHelper, Nothing, False, False)

            Case MovementType.PI
                ImportDbf(FenrevelCestaSubor, "PI.dbf", GetType(tDokladPI), String.Empty, ImportHelper, Nothing, False, False)

        End Select
    End Sub


    ''' <summary>
    ''' Its only caller is the PE branch of DbfImportFenrevelDoklady. It hands an ImpNetRozne in
    ''' instal mode, with Cislo1 set, to ImportInstalSadzbyDPH.
    ''' </summary>
    Private Sub ImportSadziebDPH()

        Dim parN As New ImpNetRozne With {.CoRobim = eImpNetRozne.instal}

        parN.Cislo1 = 23
        ImportInstalSadzbyDPH(parN)
    End Sub

#End Region

#Region "CisloTovaru"


    ''' <summary>
    ''' Runs as part of the FenrevelCisMatSkup step, after the groups and the goods-customer
    ''' discounts and before the turnover discounts.
    ''' </summary>
    Private Sub DbfImportFenrevelCisMnozstevneZlavy()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import množstevných zliav: " & FenrevelCestaCisel & "\cis_mz.dbf")
        ImportDbf(FenrevelCestaCisel, "cis_mz.dbf", GetType(tZlavaMnozstevna), "", Nothing, Nothing, False, False)
    End Sub

    Private Sub DbfImportFenrevelCisObratoveZlavy()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import obratových zliav: " & FenrevelCestaCisel & "\cis_oz.dbf")
        ImportDbf(FenrevelCestaCisel, "cis_oz.dbf", GetType(tZlavaObratova), "", Nothing, Nothing, False, False)
    End Sub

    Private Sub DbfImportFenrevelCisMatSkup()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import materiálových skupín: " & FenrevelCestaCisel & "\cis_ms.dbf")
        ImportDbf(FenrevelCestaCisel, "cis_ms.dbf", GetType(tKartaSkupina), "", Nothing, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Reads cis_tz.dbf from ObneDorRokCesta. In dBase syntax "!" means NOT, so only rows where
    ''' both z_r1 and matskup are filled are imported.
    ''' </summary>
    Private Sub DbfImportFenrevelTovarOdberZlava()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import tovarovo-odberateľských zliav: " & ObneDorCesta & "\cis_tz.dbf")

        Dim sF As String = " !empty(z_r1) and !empty(matskup)"

        ImportDbf(ObneDorRokCesta, "cis_tz.dbf", GetType(tTovarOdberatelZlava), sF, Nothing, Nothing, False, False)

    End Sub

    Private Sub DbfImportFenrevelDoprava()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import číselníka dopravy: " & FenrevelCestaCisel & "\doprava.dbf")
        ImportDbf(FenrevelCestaCisel, "doprava.dbf", GetType(tDoprava), "", Nothing, Nothing, False, False)
    End Sub

    Private Sub DbfImportFenrevelCisMJ()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import merných jednotiek: " & FenrevelCestaCisel & "\cis_mj.dbf")

        ImportDbf(FenrevelCestaCisel, "cis_mj.dbf", GetType(tMJ), String.Empty, Nothing, Nothing, False, False)

    End Sub

    Private Sub DbfImportSkupinovychKariet()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import skupinových kariet: " & FenrevelCestaCisel & "\skupkar.dbf")

        ImportDbf(FenrevelCestaCisel, "skupkar.dbf", GetType(tSkupinovaKarta), String.Empty, Nothing, Nothing, False, False)

    End Sub

    Private Sub DbfImportFenrevelPredkontacii()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import predkontácii: " & FenrevelCestaCisel & "\CIS_PRED.dbf")
        ImportDbf(FenrevelCestaCisel, "CIS_PRED.dbf", GetType(tPredkontaciaOasis), "", Nothing, Nothing, False, False)
    End Sub


    ''' <summary>
    ''' Reads from ObneDorCesta, which PoInicializacii sets, so this step depends on initialization
    ''' having run.
    ''' </summary>
    Private Sub DbfImportFenrevelColnySadzobnik()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import colného sadzobníka: " & ObneDorCesta & "\COL_SADZ.dbf")
        ImportDbf(ObneDorCesta, "COL_SADZ.dbf", GetType(tColnySadzobnik), "", Nothing, Nothing, False, False)
    End Sub


    Private Sub DbfImportFenrevelCisTypDoklad()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import typov dokladov: " & FenrevelCestaCisel & "\CIS_POH.dbf")
        ImportDbf(FenrevelCestaCisel, "CIS_POH.dbf", GetType(tDokladTyp), "", Nothing, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Runs only when the helper carries an lDokladTyp. The flag nasielTextKTypuDokladu is cleared
    ''' before the read so a result from an earlier call does not remain. The caller's condition is
    ''' used verbatim as the filter.
    ''' </summary>
    Private Sub DbfImportFenrevelTexty(ImportHelper As DbfImportHelper, dajPodmienku As String)

        Dim FiltrSql As String = String.Empty

        If ((ImportHelper IsNot Nothing) AndAlso (ImportHelper.lDokladTyp IsNot Nothing)) Then
            ImportHelper.nasielTextKTypuDokladu = False
            FiltrSql = $"  {dajPodmienku}"
            ImportDbf(FenrevelCestaCisel, "texty.dbf", GetType(tDokladTyp), FiltrSql, ImportHelper, Nothing, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Imports every row of TEXTY.dbf into tDokladTyp, with no helper, as the last part of the
    ''' FenrevelTexty step.
    ''' </summary>
    Private Sub DbfImportFenrevelTexty1()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import texty ku typom dokladov: " & FenrevelCestaCisel & "\texty.dbf")
        ImportDbf(FenrevelCestaCisel, "TEXTY.dbf", GetType(tDokladTyp), "", Nothing, Nothing, False, True)
    End Sub


    ''' <summary>
    ''' A card with no Sklad is skipped. Otherwise KARTY_DOP1.dbf is read from the subfolder named
    ''' after the warehouse number, so warehouse 01 reads 01\KARTY_DOP1.dbf. Only rows whose z_cmat
    ''' matches the card's catalog Z_cmat are read, with TypImp 20 and the card set on a fresh
    ''' helper.
    ''' </summary>
    Private Sub DbfImportDoplnUdaje(lkarta As tKarta, impuow As UnitOfWorkEcoSun)
        If lkarta.Sklad Is Nothing Then
            Return
        End If

        Dim ImportHelper = New DbfImportHelper
        Dim cbmDorov As String = String.Empty

        zapisLogovyRiadok("**")
        InfoText = "Doplň. údaje skladovej karty " & lkarta.Katalog.Cislo
        zapisLogovyRiadok(InfoText)

        ImportHelper.TypImp = 20
        ImportHelper.Karta = lkarta

        Dim sF As String = String.Empty

        sF = String.Format("z_cmat={0}", DajVyrazPreHladanie(lkarta.Katalog.Z_cmat))
        cbmDorov = $"  {sF}"
        ImportDbf(FenrevelCestaSubor, lkarta.Sklad.Cislo & "\KARTY_DOP1.dbf", GetType(tKatalog), cbmDorov, ImportHelper, Nothing, False, True)


        ImportHelper.Dispose()
        ImportHelper = Nothing

    End Sub

    ''' <summary>
    ''' Follows the same rules as DbfImportDoplnUdaje, but reads KARTY1.dbf into tKartaStavSarza and
    ''' hands the caller's unit of work to ImportDbf.
    ''' </summary>
    Private Sub DbfImportStavSarza(lkarta As tKarta, impuow As UnitOfWorkEcoSun)
        If lkarta.Sklad Is Nothing Then
            Return
        End If

        Dim ImportHelper = New DbfImportHelper
        Dim cbmDorov As String = String.Empty

        zapisLogovyRiadok("**")
        InfoText = "Doplň šarže " & lkarta.Katalog.Cislo & " sklad " & lkarta.Sklad.Cislo
        zapisLogovyRiadok(InfoText)

        ImportHelper.TypImp = 20
        ImportHelper.Karta = lkarta

        Dim sF As String = String.Empty

        sF = String.Format("z_cmat={0}", DajVyrazPreHladanie(lkarta.Katalog.Z_cmat))
        cbmDorov = $"  {sF}"
        ImportDbf(FenrevelCestaSubor, lkarta.Sklad.Cislo & "\KARTY1.dbf", GetType(tKartaStavSarza), cbmDorov, ImportHelper, impuow, False, False)

        ImportHelper.Dispose()
        ImportHelper = Nothing

    End Sub

    ''' <summary>
    ''' A helper whose ktorysklad is empty or "***" means all warehouses. Any other value restricts
    ''' the read to that one sklad.
    ''' </summary>
    Private Sub DbfImportFenrevelCisSkl(ImportHelper As DbfImportHelper)
        Dim FiltrSql As String = String.Empty

        If ImportHelper IsNot Nothing Then
            If Not (String.IsNullOrEmpty(ImportHelper.ktorysklad) OrElse
                ImportHelper.ktorysklad.Equals("***")) Then
                Dim sF As String = String.Empty
                sF = String.Format("sklad={0}", DajVyrazPreHladanie(ImportHelper.ktorysklad))
                FiltrSql = $"  {sF}"
            End If
        End If

        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import skladov: " & FenrevelCestaCisel & "\sklady.dbf")

        ' The split applies only when no single warehouse was requested. With PoslednySklad set to
        ' 05, every row whose sklad differs from 05 is read first and the 05 row is read last. A
        ' Nothing PoslednySklad yields a Nothing test, which counts as False, so a single unsplit
        ' read is used.
        If FenrevelParametre.PoslednySklad?.Trim.IsNotEmpty AndAlso FiltrSql.IsEmpty Then
            Dim sF1 As String = String.Format("sklad<>{0}", DajVyrazPreHladanie(FenrevelParametre.PoslednySklad))
            ImportDbf(FenrevelCestaCisel, "sklady.dbf", GetType(tSklad), sF1, ImportHelper, Nothing, False, False)
            Dim sF As String = String.Format("sklad={0}", DajVyrazPreHladanie(FenrevelParametre.PoslednySklad))
            ImportDbf(FenrevelCestaCisel, "sklady.dbf", GetType(tSklad), sF, ImportHelper, Nothing, False, False)
        Else

            ImportDbf(FenrevelCestaCisel, "sklady.dbf", GetType(tSklad), FiltrSql, ImportHelper, Nothing, False, False)
        End If
    End Sub

#End Region

#End Region

End Class
