' Copies data from a source database into the application's own database, one table at a time,
' reusing each source record's Oid as the target key. The source is read through a data layer
' built from a Data.cfg file beside the executing assembly, and the target is written through
' euow. Import walks a fixed list of source and target type pairs through ImportTabulky, which
' hands each record to NaplnData. NaplnData copies fields, resolves references by Oid against rows
' already committed, and copies audit fields through NaplnLog; contacts and tasks go through
' dedicated Import helpers. Attachments and images are copied last with their own units of work,
' progress is reported through ZmenaPreLog, and the table order matters because later tables look
' up rows written by earlier ones.
Imports ObneDor.EcoSun.Data
Imports Fw = ObneDor.Fw
Imports Dat = ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports System.Reflection
Imports BelreZo
Imports CalvoBex
Imports System.Windows.Forms
Imports System.IO
Imports DevExpress.Utils.Zip
Imports DevExpress.Data.Filtering
Imports linq2db
Imports LinqToDB
Imports ObneDor.Fw

Imports ObneDor.Fw.Win.FormSun

Imports BelreZo.ObneDor.System
Imports BelreZo.ObneDor.VTZ

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Works with two units of work: crmuow reads the source and euow writes the target. Import
''' switches euow.WriteLog off for the run and only switches it back on after its last step, so an
''' exception thrown anywhere in the run leaves it off.
''' </summary>
Public Class ImportVTZ
    ''' <summary>
    ''' Source unit of work built on CrmDataLayer; every source collection that ImportTabulky and
    ''' AktualizujVynos enumerate is read through it.
    ''' </summary>
    Private crmuow As BelreZo.UnitOfWorkSun
    ''' <summary>
    ''' Target unit of work shared by all NaplnData branches and Import helpers. References are
    ''' resolved with GetObjectByKey against it, so a referenced row must already be committed by an
    ''' earlier table or an earlier record.
    ''' </summary>
    Private euow As UnitOfWorkSelneRix
    ''' <summary>
    ''' Stays Nothing when Data.cfg is missing. crmuow and every unit of work returned by
    ''' GetUowZdroj are built from it.
    ''' </summary>
    Private CrmDataLayer As IDataLayer
    ''' <summary>
    ''' Passed to each UnitOfWorkSelneRix this class creates. It also supplies the current user, who
    ''' becomes the responsible person for trainings and inspections that have no performer.
    ''' </summary>
    Private oAplikaciaData As AplikaciaDataSelnerix
    ''' <summary>
    ''' Gates the folding of a lone task into its project's case in NaplnData. It starts False and
    ''' nothing in this class changes it.
    ''' </summary>
    Private ObneDorDat As Boolean = False

    ''' <summary>
    ''' Progress channel with these conventions: Pozicia -1 announces a phase whose total is in
    ''' Pocet; Pozicia 0 with Pocet 1 announces initialization; a positive Pozicia with Pocet 0
    ''' reports the step reached within the last announced total. The attachment and image loops
    ''' instead send the current index together with the total.
    ''' </summary>
    Public Event ZmenaPreLog(Text As String, Pozicia As Integer, Pocet As Integer)

    ''' <summary>
    ''' Resolves the source data layer, then creates both units of work. The source one is built on
    ''' CrmDataLayer, so the configuration file must be read first.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaDataSelnerix)
        oAplikaciaData = lAplikaciaData
        ' The configuration file name is fixed, and the directory comes from the running
        ' assembly's location, not from the working directory. For example, an assembly loaded
        ' from folder X gives X\Data.cfg.
        Dim spathplus = String.Format("{0}\Data.cfg", Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location))
        If My.Computer.FileSystem.FileExists(spathplus) Then
            ' The returned layer is kept for crmuow and for every later GetUowZdroj call.
            CrmDataLayer = BelreZo.GlobalData.Data.SetDefaultDataLayerFromDataCfg(spathplus)
        End If
        euow = New UnitOfWorkSelneRix(oAplikaciaData)
        crmuow = New BelreZo.UnitOfWorkSun(CrmDataLayer)
    End Sub

    ''' <summary>
    ''' Runs the full import in dependency order. Users come first and then contact lookups, because
    ''' organizations, establishments and persons resolve those lookups by Oid. Equipment code lists
    ''' come before devices, devices before inspections and trainings, and attachments and images
    ''' last, because they link to rows of all earlier tables.
    ''' </summary>
    Public Sub Import()
        ' Only organizations, establishments and persons receive True. For those tables, records
        ' that already exist in the target are refilled from the source; every other table only
        ' adds missing records.
        Dim Update As Boolean = True
        ' Turned off for the whole run and restored as the last step of Import.
        euow.WriteLog = False
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Inicializácia), -1, 1)
        ' Users are imported first so that NaplnLog can resolve record owners by login and later
        ' tables can reference users by Oid.
        ImportTabulky(GetType(Uzivatel), GetType(tUzivatel), False)
        ImportTabulky(GetType(DolezitostKontaktu), GetType(tDolezitostKontaktu), False)
        ImportTabulky(GetType(KategoriaKontaktu1), GetType(tKategoriaKontaktu1), False)
        ImportTabulky(GetType(KategoriaKontaktu2), GetType(tKategoriaKontaktu2), False)
        ImportTabulky(GetType(KategoriaKontaktu3), GetType(tKategoriaKontaktu3), False)
        ImportTabulky(GetType(TypOrganizacie), GetType(tTypOrganizacie), False)
        ImportTabulky(GetType(TypCisla), GetType(tTypCisla), False)
        ImportTabulky(GetType(ZdrojKontaktu), GetType(tZdrojKontaktu), False)
        ImportTabulky(GetType(StavKontaktu), GetType(tStavKontaktu), False)
        ImportTabulky(GetType(DolezitostOsoby), GetType(tDolezitostOsoby), False)
        ImportTabulky(GetType(KategoriaOsoby1), GetType(tKategoriaOsoby1), False)
        ImportTabulky(GetType(KategoriaOsoby2), GetType(tKategoriaOsoby2), False)
        ImportTabulky(GetType(KategoriaOsoby3), GetType(tKategoriaOsoby3), False)
        ImportTabulky(GetType(ZdrojOsoby), GetType(tZdrojOsoby), False)
        ImportTabulky(GetType(StavOsoby), GetType(tStavOsoby), False)
        ' The source type is fully qualified to avoid a clash with another type of the same name
        ' that is in scope through the imports.
        ImportTabulky(GetType(BelreZo.ObneDor.VTZ.Zaradenie), GetType(tZaradenieOsoby), False)
        ImportTabulky(GetType(Titul), GetType(tTitul), False)
        ' Contacts are imported after every lookup table they reference, and they are the only
        ' tables passed Update so that re-running the import refreshes them.
        ImportTabulky(GetType(Organizacia), GetType(tOrganizacia), Update)
        ImportTabulky(GetType(Prevadzka), GetType(tPrevadzka), Update)
        ' Persons follow organizations and establishments because ImportOsoba resolves both by
        ' Oid.
        ImportTabulky(GetType(Osoba), GetType(tOsoba), Update)
        ImportTabulky(GetType(DovodVyradenia), GetType(tDovodVyradenia), False)
        ImportTabulky(GetType(StavZariadenia), GetType(tStavZariadenia), False)
        ImportTabulky(GetType(Umiestnenie), GetType(tUmiestnenie), False)
        ' Source product cards become target equipment categories.
        ImportTabulky(GetType(ProduktKarta), GetType(tKategoriaZariadenia), False)
        ImportTabulky(GetType(CisVyrobca), GetType(tCisVyrobca), False)
        ImportTabulky(GetType(CisDruhHasiva), GetType(tDruhHasiva), False)
        ImportTabulky(GetType(CisProstredie), GetType(tProstredieVtz), False)
        ' A second source is fed into the same target table as StavZariadenia. NaplnData tells the
        ' two apart by the source type. A record whose Oid already exists in the target is
        ' skipped, or only undeleted.
        ImportTabulky(GetType(CisSchopnostiPHP), GetType(tStavZariadenia), False)
        ImportTabulky(GetType(CisSkupina), GetType(tSkupinaVtz), False)
        ImportTabulky(GetType(TypSkolenia), GetType(tTypSkolenia), False)
        ImportTabulky(GetType(CisTypovZariadeni), GetType(tTypZariadenia), False)
        ' Performers are added as users. Any whose Oid matches a user imported in the first step
        ' already exists in the target and is not recreated.
        ImportTabulky(GetType(KtoVykonal), GetType(tUzivatel), False)
        ' Electrical devices come first among devices because the track, pressure, gas and lifting
        ' branches of NaplnData link to electrical devices by Oid.
        ImportTabulky(GetType(ZariadenieElektricke), GetType(tVtzZariadenieElektricke), False)
        ImportTabulky(GetType(ZariadenieDraha), GetType(tVtzZariadenieDraha), False)
        ImportTabulky(GetType(ZariadenieNezaradene), GetType(tVtzZariadenieNezaradene), False)
        ImportTabulky(GetType(ZariadeniePHP), GetType(tVtzZariadeniePHP), False)
        ImportTabulky(GetType(ZariadeniePlynove), GetType(tVtzZariadeniePlynove), False)
        ImportTabulky(GetType(ZariadenieTlakove), GetType(tVtzZariadenieTlakove), False)
        ImportTabulky(GetType(ZariadenieZdvihacie), GetType(tVtzZariadenieZdvihacie), False)
        ' Inspections need every device type and the organizations already committed, because
        ' NaplnData attaches each inspection to its device and creates per-device inspection
        ' definitions.
        ImportTabulky(GetType(Prehliadka), GetType(tPrehliadka), False)
        ImportTabulky(GetType(Skolenie), GetType(tSkolenie), False)
        ' Attachments and images are copied last because they only link to rows that earlier steps
        ' created.
        ImportPriloh()
        ImportObrazkov()
        euow.WriteLog = True
    End Sub

    ''' <summary>
    ''' Copies every record of the source type into the target type. For each record it looks up the
    ''' target row with the same Oid. A missing row is created through NaplnData and committed at
    ''' once; an existing row is refilled only when Update is True. A soft-deleted existing row is
    ''' revived in either case.
    ''' </summary>
    Private Sub ImportTabulky(ByVal TabulkaZdroj As Type, ByVal TabulkaCiel As Type, Optional ByVal Update As Boolean = False)
        Dim zozn As XPCollection
        Dim z As Object
        Dim pocet As Integer
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Inicializujem_tabuľku_0, TabulkaCiel.Name), 0, 1)
        ' The collection is bound to the source unit of work; reading Count loads it, and that
        ' count drives the indexed loop below.
        zozn = New XPCollection(crmuow, TabulkaZdroj)
        pocet = zozn.Count
        If TabulkaCiel Is GetType(tOrganizacia) Or TabulkaCiel Is GetType(tOsoba) Or TabulkaCiel Is GetType(tPripad) Or TabulkaCiel Is GetType(tUloha) Then
        End If

        ' Targets of these two types are emptied before the copy, so their contents come only from
        ' the source instead of being merged.
        If TabulkaCiel Is GetType(tStavPripadu) Or TabulkaCiel Is GetType(tTypAktivity) Then
            DeleteTable(TabulkaCiel)
        End If
        ' The user collection is rebuilt over euow for each table, so NaplnLog can see users
        ' committed by any earlier table in the run.
        UzivatelCollection = New ObneDor.Fw.Data.XPCollectionSun(euow, GetType(tUzivatel), True)

        ' Announces the table with its record total; the per-record events that follow report
        ' positions against this total.
        RaiseEvent ZmenaPreLog($"{TabulkaCiel.Name}", -1, pocet)
        For ii As Integer = 0 To pocet - 1
            z = zozn(ii)
            ' Identity is decided only by Oid, so both databases are assumed to share Guid keys.
            ' Oid is read late-bound from an untyped object.
            Dim target As Object = euow.GetObjectByKey(TabulkaCiel, z.Oid)
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Importujem_0_záznamov_z_tabuľk, pocet, TabulkaZdroj.Name, TabulkaCiel.Name), ii + 1, 0)
            If target Is Nothing Then
                ' Each record is committed on its own. This lets the next record find lookup rows
                ' created on demand while filling this one, such as a device kind or a location.
                ' It also lets later tables resolve this record by key.
                NaplnData(TabulkaZdroj, TabulkaCiel, z)
                euow.CommitChanges()
            Else
                ' Without Update an existing record keeps its target values untouched. For
                ' organizations, establishments, persons and a few other types, NaplnData fills
                ' the passed object instead of creating a new one.
                If Update Then
                    NaplnData(TabulkaZdroj, TabulkaCiel, z, target)
                    euow.CommitChanges()
                End If
                ' A row found in a soft-deleted state is revived by clearing GCRecord whether or
                ' not Update is set. The change stays pending in euow until the next CommitChanges
                ' of the run.
                If CType(target, ObneDor.Fw.Data.XPObjectObneDor).IsDeleted Then
                    CType(target, ObneDor.Fw.Data.XPObjectObneDor).SetMemberValue("GCRecord", Nothing)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies revenue and costs from each source project onto the target case with the same Oid.
    ''' Cases missing in the target are skipped, and all changes are written in a single commit at
    ''' the end rather than per record.
    ''' </summary>
    Private Sub AktualizujVynos()
        Dim zozn As XPCollection(Of Projekt)
        Dim z As Projekt
        Dim pocet As Integer
        Dim Pripad As tPripad
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Inicializácia), -1, 1)
        zozn = New XPCollection(Of Projekt)(crmuow)
        pocet = zozn.Count
        RaiseEvent ZmenaPreLog($"{"Projekt"}", -1, pocet)
        For i As Integer = 0 To pocet - 1
            z = zozn(i)
            ' Cases reuse project Oids, as ImportProjekt sets them, so the key lookup finds the
            ' matching case directly.
            Pripad = euow.GetObjectByKey(Of tPripad)(z.Oid)
            If Not Pripad Is Nothing Then
                Pripad.Vynosy = z.Vynosy
                Pripad.Naklady = z.Naklady
            End If
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Aktualizujem_0_záznamov_z_tabu, pocet, My.Resources.SelneRixDataRes.Projekt, "tProjekt"), i + 1, 0)
        Next
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Zapisujem_zmeny_do_tProjekt), 0, 1)
        ' One commit for all projects; a failure here loses every update made in the loop.
        euow.CommitChanges()
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.SelneRixDataRes.Koniec), 0, 0)
    End Sub

    ''' <summary>
    ''' Loads every row of the given type in the target unit of work, deletes them as one collection
    ''' and commits immediately, before any new rows of that type are created.
    ''' </summary>
    Private Sub DeleteTable(Tabulka As Type)
        Dim Zoznam As XPCollectionSun
        Zoznam = New XPCollectionSun(euow, Tabulka)
        euow.Delete(Zoznam)
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Creates or fills one target object from source object o. The branch is chosen by target
    ''' type, and also by source type where one target table is fed from several sources. Most
    ''' branches always create a new object, while the contact, case, task and mailing branches fill
    ''' c when it is passed. Nothing is committed here except inside the Import helpers;
    ''' ImportTabulky commits afterwards.
    ''' </summary>
    Private Sub NaplnData(ByVal TabulkaZdroj As Type, ByVal TabulkaCiel As Type, ByVal o As Object, Optional ByVal c As Object = Nothing)
        ' Users and performers share the target table, so the source type picks the branch. And
        ' evaluates both sides, which is harmless here since both are plain type comparisons.
        If TabulkaCiel Is GetType(tUzivatel) And TabulkaZdroj IsNot GetType(KtoVykonal) Then
            Dim co As BelreZo.ObneDor.System.Uzivatel = o
            Dim u As New tUzivatel(euow)
            u.Oid = co.Oid
            u.LoginMeno = co.LoginMeno
            u.Mail = co.Mail
            u.Meno = co.Meno
            ' The target password is taken from the source member HesloB.
            u.Heslo = co.HesloB
            u.Neplatny = co.Neplatny
            u.Priezvisko = co.Priezvisko
            u.Telefon = co.Telefon
            u.WebHeslo = co.WebHeslo
            u.WebMeno = co.WebMeno

            NaplnLog(co, u)

        ElseIf TabulkaCiel Is GetType(tUzivatel) And TabulkaZdroj Is GetType(KtoVykonal) Then
            Dim co As KtoVykonal = o
            Dim u As New tUzivatel(euow)
            u.Oid = co.Oid
            ' A performer has only a name, so it serves as both login and display name. This is
            ' what lets the inspection branch find the performer again by LoginMeno.
            u.LoginMeno = co.Meno
            u.Meno = co.Meno
            NaplnLog(co, u)

        ElseIf TabulkaCiel Is GetType(tSkolenie) Then
            Dim co As BelreZo.ObneDor.VTZ.Skolenie = o
            Dim ss As New tSkolenie(euow)
            ss.Oid = co.Oid
            ' Training types were imported earlier with the same Oid. The next line reads the
            ' type's own name as the task description, so a training whose type cannot be found
            ' fails there.
            ss.TypSkolenia = euow.GetObjectByKey(Of tTypSkolenia)(GetOid(co.TypSkolenia))
            ss.PopisUlohy = ss.TypSkolenia.TypSkolenia
            ss.SkupinaOpravnenia = co.SkupinaOpravnenia
            ss.Uloha = True
            ss.Termin = co.DatumSkolenia
            ss.Datum = co.DatumSkolenia
            ' A performer with an empty name marks the training as planned, with the current user
            ' responsible. Otherwise it is done and the performer is responsible. SkolenieVykonal
            ' itself must be set, because its Meno is read in both cases.
            If String.IsNullOrEmpty(co.SkolenieVykonal.Meno) Then
                ss.Dokoncene = False
                ss.Zodpovedny = oAplikaciaData.AktualnyUzivatelFromUnit(euow)
            Else
                ss.Dokoncene = True
                ss.Vykonal = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(co.SkolenieVykonal))
                ss.Zodpovedny = ss.Vykonal
            End If
            ' The plan activity type is matched by name against a fixed constant, so a target
            ' without a type of that name leaves PlanAktivita empty.
            ss.PlanAktivita = euow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", Konstanty.STR_TypUlohySkolenieVtz))
            ss.Platnost = co.Platnost
            NaplnLog(co, ss)
        ElseIf TabulkaCiel Is GetType(tPrehliadka) Then
            ' Builds an inspection in five steps: copy dates and report number, attach the first
            ' device found, map the free-text kind to an enum, find the interval from the device's
            ' own definitions, and then find or create the catalog definition and the per-device
            ' definition it points to.
            Dim co As BelreZo.ObneDor.VTZ.Prehliadka = o
            Dim uhp As New tPrehliadka(euow)
            uhp.Oid = co.Oid
            uhp.Druh = co.Druh
            uhp.Datum = co.DatumSkut

            ' A Date compared with Nothing is compared with the default date. So an inspection
            ' counts as done exactly when the source actual date is filled.
            If uhp.Datum <> Nothing Then
                uhp.Dokoncene = True
            Else
                uhp.Dokoncene = False
            End If

            uhp.Termin = co.DatumPlan
            uhp.CisloRevSpravy = co.CisloRevSpravy
            uhp.StavZariadenia = euow.GetObjectByKey(Of tStavZariadenia)(GetOid(co.Stav))
            uhp.PlanAktivita = euow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", Konstanty.STR_TypUlohyPrehliadkyVtz))
            ' Builds the assignment text from the trimmed kind and performer joined by a
            ' semicolon. For example, a kind with a trailing space and a performer with a leading
            ' space give "kind; performer". Both values must be non-null for Trim to work.
            uhp.Zadanie = $"{co.Druh.Trim}; {co.Vykonavatel.Trim}"
            If uhp.Datum = Nothing Then
                uhp.Zodpovedny = oAplikaciaData.AktualnyUzivatelFromUnit(euow)
            Else
                ' The null-conditional operator passes a null login when the source performer is
                ' missing, so the search then looks for a user with no login.
                uhp.Vykonal = euow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", co.Vykonal?.Meno))
                uhp.Zodpovedny = uhp.Vykonal
            End If

            ' Only the first non-null device reference is used, tested in the order electrical,
            ' track, unclassified, PHP, gas, pressure, lifting. The organization is taken from
            ' that device, not from the inspection.
            If Not co.ZariadenieElektricke Is Nothing Then
                uhp.ZariadenieElektricke = euow.GetObjectByKey(Of tVtzZariadenieElektricke)(GetOid(co.ZariadenieElektricke))
                uhp.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.ZariadenieElektricke.Organizacia))
            ElseIf Not co.ZariadenieDraha Is Nothing Then
                uhp.ZariadenieDraha = euow.GetObjectByKey(Of tVtzZariadenieDraha)(GetOid(co.ZariadenieDraha))
                uhp.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.ZariadenieDraha.Organizacia))
            ElseIf Not co.ZariadenieNezaradene Is Nothing Then
                uhp.ZariadenieNezaradene = euow.GetObjectByKey(Of tVtzZariadenieNezaradene)(GetOid(co.ZariadenieNezaradene))
                uhp.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.ZariadenieNezaradene.Organizacia))
            ElseIf Not co.ZariadeniePHP Is Nothing Then
                uhp.ZariadeniePHP = euow.GetObjectByKey(Of tVtzZariadeniePHP)(GetOid(co.ZariadeniePHP))
                uhp.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.ZariadeniePHP.Organizacia))
            ElseIf Not co.ZariadeniePlynove Is Nothing Then
                uhp.ZariadeniePlynove = euow.GetObjectByKey(Of tVtzZariadeniePlynove)(GetOid(co.ZariadeniePlynove))
                uhp.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.ZariadeniePlynove.Organizacia))
            ElseIf Not co.ZariadenieTlakove Is Nothing Then
                uhp.ZariadenieTlakove = euow.GetObjectByKey(Of tVtzZariadenieTlakove)(GetOid(co.ZariadenieTlakove))
                uhp.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.ZariadenieTlakove.Organizacia))
            ElseIf Not co.ZariadenieZvihacie Is Nothing Then
                uhp.ZariadenieZdvihacie = euow.GetObjectByKey(Of tVtzZariadenieZdvihacie)(GetOid(co.ZariadenieZvihacie))
                uhp.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.ZariadenieZvihacie.Organizacia))
            End If

            Dim DruhPrehliadky As EnumDruhPrehliadky
            ' The kind string is compared with fixed constants. Any text that matches none of them
            ' becomes Iná_prehliadka, which the catalog lookup below treats specially.
            Select Case co.Druh
                Case Konstanty.STR_ÚradnáSkúška
                    DruhPrehliadky = EnumDruhPrehliadky.Úradná_skúška
                Case Konstanty.STR_VonkPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Vonkajšia_prehliadka
                Case Konstanty.STR_VnútornáPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Vnútorná_prehliadka
                Case Konstanty.STR_TlakováSkúška
                    DruhPrehliadky = EnumDruhPrehliadky.Tlaková_skúška
                Case Konstanty.STR_OdbornaPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Odborná_prehliadka
                Case Konstanty.STR_OdbornaSkuska
                    DruhPrehliadky = EnumDruhPrehliadky.Odborná_skúška
                Case Konstanty.STR_PravidelnaPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Pravidelná_prehliadka
                Case Else
                    DruhPrehliadky = EnumDruhPrehliadky.Iná_prehliadka
            End Select

            ' Stays 0 when the device has no definition whose performer and kind both match this
            ' inspection.
            Dim Interval As Integer = 0

            ' The device kind defaults to unclassified when the inspection has no device, which is
            ' why the unclassified cases below use null-conditional access.
            Dim DruhZariadenia As EnumDruhVTZ = EnumDruhVTZ.Nezaradené
            ' This chain tests the track device before the electrical one, unlike the linking
            ' chain above it.
            If Not co.ZariadenieDraha Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Dráha
                For Each Pr As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky In co.ZariadenieDraha.DefiniciePrehliadok
                    ' Every definition is checked and the last match wins. For example, two
                    ' matching definitions with intervals 12 and 24 leave Interval at 24.
                    If Pr.Vykonavatel = co.Vykonavatel And Pr.Druh = co.Druh Then
                        Interval = Pr.Interval
                    End If
                Next
            ElseIf Not co.ZariadenieElektricke Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Elektrické
                For Each Pr As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky In co.ZariadenieElektricke.DefiniciePrehliadok
                    If Pr.Vykonavatel = co.Vykonavatel And Pr.Druh = co.Druh Then
                        Interval = Pr.Interval
                    End If
                Next
            ElseIf Not co.ZariadenieNezaradene Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Nezaradené
                For Each Pr As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky In co.ZariadenieNezaradene.DefiniciePrehliadok
                    If Pr.Vykonavatel = co.Vykonavatel And Pr.Druh = co.Druh Then
                        Interval = Pr.Interval
                    End If
                Next
            ElseIf Not co.ZariadeniePHP Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.PHP
                For Each Pr As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky In co.ZariadeniePHP.DefiniciePrehliadok
                    If Pr.Vykonavatel = co.Vykonavatel And Pr.Druh = co.Druh Then
                        Interval = Pr.Interval
                    End If
                Next
            ElseIf Not co.ZariadeniePlynove Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Plynové
                For Each Pr As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky In co.ZariadeniePlynove.DefiniciePrehliadok
                    If Pr.Vykonavatel = co.Vykonavatel And Pr.Druh = co.Druh Then
                        Interval = Pr.Interval
                    End If
                Next
            ElseIf Not co.ZariadenieTlakove Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Tlakové
                For Each Pr As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky In co.ZariadenieTlakove.DefiniciePrehliadok
                    If Pr.Vykonavatel = co.Vykonavatel And Pr.Druh = co.Druh Then
                        Interval = Pr.Interval
                    End If
                Next
            ElseIf Not co.ZariadenieZvihacie Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Zdvíhacie
                For Each Pr As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky In co.ZariadenieZvihacie.DefiniciePrehliadok
                    If Pr.Vykonavatel = co.Vykonavatel And Pr.Druh = co.Druh Then
                        Interval = Pr.Interval
                    End If
                Next
            End If

            Dim defi As tCisDefiniciePrehliadky
            ' For an unrecognized kind the original text is added to the criteria as Popis. Each
            ' distinct unknown kind then gets its own catalog row instead of all of them sharing
            ' one Iná_prehliadka row per device kind and performer.
            If DruhPrehliadky = EnumDruhPrehliadky.Iná_prehliadka Then
                defi = euow.FindObject(GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz=? and TypPrehliadky=? and Vykonavatel=? and Popis=?", DruhZariadenia, DruhPrehliadky, co.Vykonavatel, co.Druh))
            Else
                defi = euow.FindObject(GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz=? and TypPrehliadky=? and Vykonavatel=?", DruhZariadenia, DruhPrehliadky, co.Vykonavatel))
            End If
            ' A catalog definition that is found is used as is; its stored interval is not
            ' changed.
            If defi IsNot Nothing Then
            Else
                'nenasiel
                Dim defn As New tCisDefiniciePrehliadky(euow)
                ' A new catalog row takes the device kind, the mapped kind, the performer, the
                ' interval found on the device and the original kind text. Save only schedules it
                ' in euow, and the commit in ImportTabulky writes it, so the next inspection of
                ' the same combination finds it.
                defn.DruhVtz = DruhZariadenia
                defn.TypPrehliadky = DruhPrehliadky
                defn.Vykonavatel = co.Vykonavatel
                defn.Interval = Interval
                defn.GenerujPodla = EnumGenerujPodla.zaradenia
                defn.Popis = co.Druh
                defn.Save()
                defi = defn
            End If

            Dim defp As tDefiniciaPrehliadky = Nothing

            ' Looks for the link between the catalog definition and this particular device. The
            ' device must have been attached by the first chain; only the unclassified case
            ' tolerates a missing device.
            Select Case DruhZariadenia
                Case EnumDruhVTZ.Dráha
                    defp = euow.FindObject(GetType(tDefiniciaPrehliadky), CriteriaOperator.Parse("Definicia.Oid=? AND ZariadenieDraha.Oid=?", defi.Oid, uhp.ZariadenieDraha.Oid))
                Case EnumDruhVTZ.Elektrické
                    defp = euow.FindObject(GetType(tDefiniciaPrehliadky), CriteriaOperator.Parse("Definicia.Oid=? AND ZariadenieElektricke.Oid=?", defi.Oid, uhp.ZariadenieElektricke.Oid))
                Case EnumDruhVTZ.Nezaradené
                    defp = euow.FindObject(GetType(tDefiniciaPrehliadky), CriteriaOperator.Parse("Definicia.Oid=? AND ZariadenieNezaradene.Oid=?", defi.Oid, uhp.ZariadenieNezaradene?.Oid))
                Case EnumDruhVTZ.PHP
                    defp = euow.FindObject(GetType(tDefiniciaPrehliadky), CriteriaOperator.Parse("Definicia.Oid=? AND ZariadeniePHP.Oid=?", defi.Oid, uhp.ZariadeniePHP.Oid))
                Case EnumDruhVTZ.Plynové
                    defp = euow.FindObject(GetType(tDefiniciaPrehliadky), CriteriaOperator.Parse("Definicia.Oid=? AND ZariadeniePlynove.Oid=?", defi.Oid, uhp.ZariadeniePlynove.Oid))
                Case EnumDruhVTZ.Tlakové
                    defp = euow.FindObject(GetType(tDefiniciaPrehliadky), CriteriaOperator.Parse("Definicia.Oid=? AND ZariadenieTlakove.Oid=?", defi.Oid, uhp.ZariadenieTlakove.Oid))
                Case EnumDruhVTZ.Zdvíhacie
                    defp = euow.FindObject(GetType(tDefiniciaPrehliadky), CriteriaOperator.Parse("Definicia.Oid=? AND ZariadenieZdvihacie.Oid=?", defi.Oid, uhp.ZariadenieZdvihacie.Oid))
            End Select
            ' No link exists yet, so one is created with the same interval, added to the device's
            ' definition collection and assigned to the inspection. Later inspections of that
            ' device and definition reuse it.
            If defp Is Nothing Then
                'nenasiel
                defp = New tDefiniciaPrehliadky(euow)
                defp.Definicia = defi
                defp.Interval = Interval
                Select Case DruhZariadenia
                    Case EnumDruhVTZ.Dráha
                        uhp.ZariadenieDraha.DefiniciePrehliadok.Add(defp)
                    Case EnumDruhVTZ.Elektrické
                        uhp.ZariadenieElektricke.DefiniciePrehliadok.Add(defp)
                    Case EnumDruhVTZ.Nezaradené
                        ' The null-conditional call skips the Add when the inspection has no
                        ' unclassified device. The definition is still assigned to the inspection
                        ' below.
                        uhp.ZariadenieNezaradene?.DefiniciePrehliadok.Add(defp)
                    Case EnumDruhVTZ.PHP
                        uhp.ZariadeniePHP.DefiniciePrehliadok.Add(defp)
                    Case EnumDruhVTZ.Plynové
                        uhp.ZariadeniePlynove.DefiniciePrehliadok.Add(defp)
                    Case EnumDruhVTZ.Tlakové
                        uhp.ZariadenieTlakove.DefiniciePrehliadok.Add(defp)
                    Case EnumDruhVTZ.Zdvíhacie
                        uhp.ZariadenieZdvihacie.DefiniciePrehliadok.Add(defp)
                End Select

                uhp.DefiniciaPrehliadky = defp
                defp.Save()
            Else
                uhp.DefiniciaPrehliadky = defp
            End If
            NaplnLog(co, uhp)
        ElseIf TabulkaCiel Is GetType(tVtzZariadenieZdvihacie) Then
            ' Copies a lifting device with the same Oid, including its lifting parameters. Its
            ' kind and location are matched by description and created when missing.
            Dim co As BelreZo.ObneDor.VTZ.ZariadenieZdvihacie = o
            Dim zpl As New tVtzZariadenieZdvihacie(euow)
            zpl.Oid = co.Oid
            zpl.EvidencneCislo = co.EvidencneCislo
            zpl.Nazov = co.Nazov
            zpl.SerioveCislo = co.VyrobneCislo
            zpl.DatumZaradenia = co.DatumZaradenia
            zpl.Osvedcenie = co.Osvedcenie
            zpl.TypoveOznacenie = co.TypoveOznacenie
            zpl.RokVyroby = co.RokVyroby
            zpl.Vyrobca = co.Vyrobca
            zpl.Dokumentacia = co.Dokumentacia
            zpl.Popis = co.PopisZariadenia
            zpl.ZdvihNosnost = co.ZdvihNosnost
            zpl.Zdvih = co.Zdvih
            zpl.ZdvihRychlost = co.ZdvihRychlost
            zpl.ZdvihRozpatie = co.ZdvihRozpatie
            zpl.ZdvihOvladanie = co.ZdvihOvladanie
            zpl.ZdvihOvladanie = co.ZdvihOvladanie
            zpl.Poznamka = co.Poznamka
            zpl.PoznamkaZariadenia = zpl.PoznamkaZariadenia
            ' A device kind is matched by description, not by Oid. A missing description creates a
            ' new kind row, and because each record is committed, the next device with the same
            ' description finds that row.
            If Not co.DruhZariadenia Is Nothing Then
                Dim i As tDruhZariadeniaZdvihacie = euow.FindObject(GetType(tDruhZariadeniaZdvihacie), CriteriaOperator.Parse("Popis=?", co.DruhZariadenia.PopisDruhZariadenia))
                If i IsNot Nothing Then
                    zpl.DruhZariadeniaZdvihacie = i
                Else
                    Dim i2 As New tDruhZariadeniaZdvihacie(euow)
                    i2.Popis = co.DruhZariadenia.PopisDruhZariadenia
                    zpl.DruhZariadeniaZdvihacie = i2
                End If
            End If

            ' An existing location with the same description is reused, and its organization is
            ' overwritten with this device's organization. Locations shared by name across
            ' organizations end up pointing at the organization of the last device imported.
            If Not co.Umiestnenie Is Nothing Then
                Dim i As tUmiestnenie = euow.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Popis=?", co.Umiestnenie.Popis))
                If i IsNot Nothing Then
                    zpl.Umiestnenie = i
                    zpl.Umiestnenie.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                Else
                    Dim i2 As New tUmiestnenie(euow)
                    i2.Popis = co.Umiestnenie.Popis
                    i2.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                    zpl.Umiestnenie = i2
                End If
            End If

            ' References use GetOid, so a missing source reference is looked up as Guid.Empty. The
            ' linked electrical and track devices must already be imported, which the order in
            ' Import ensures.
            zpl.Skupina = euow.GetObjectByKey(Of tSkupinaVtz)(GetOid(co.Skupina))
            zpl.ZariadenieElektricke = euow.GetObjectByKey(Of tVtzZariadenieElektricke)(GetOid(co.ZariadenieElektricke))
            zpl.ZariadenieDraha = euow.GetObjectByKey(Of tVtzZariadenieDraha)(GetOid(co.ZariadenieDraha))
            zpl.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
            NaplnLog(co, zpl)
        ElseIf TabulkaCiel Is GetType(tVtzZariadenieTlakove) Then
            ' Copies a pressure device with boiler, vessel and piping parameters, and treats kind
            ' and location the same way as the lifting branch.
            Dim co As BelreZo.ObneDor.VTZ.ZariadenieTlakove = o
            Dim zpl As New tVtzZariadenieTlakove(euow)
            zpl.Oid = co.Oid
            zpl.EvidencneCislo = co.EvidencneCislo
            zpl.Nazov = co.Nazov
            zpl.SerioveCislo = co.VyrobneCislo
            zpl.Osvedcenie = co.Osvedcenie
            zpl.TypoveOznacenie = co.TypoveOznacenie
            zpl.RokVyroby = co.RokVyroby
            zpl.Vyrobca = co.Vyrobca
            zpl.Dokumentacia = co.Dokumentacia
            zpl.Popis = co.PopisZariadenia
            zpl.VyhrevnaPlocha = co.VyhrevnaPlocha
            zpl.Vykon = co.Vykon
            zpl.TeplNaplVody = co.TeplNaplVody
            zpl.VystupnaTeplota = co.VystupnaTeplota
            zpl.DruhPaliva = co.DruhPaliva
            zpl.PlastObjem = co.PlastObjem
            zpl.PlastNajvPracTlak = co.PlastNajvPracTlak
            zpl.PlastSkusobnyTlak = co.PlastSkusobnyTlak
            zpl.PlastPracTeplotaNajnizsia = co.PlastPracTeplotaNajnizsia
            zpl.PlastPracTeplotaNajvyssia = co.PlastPracTeplotaNajvyssia
            zpl.PotSysNajnPracPretlak = co.PotSysNajnPracPretlak
            zpl.PotSysNajvPracTeplota = co.PotSysNajvPracTeplota
            zpl.PotSysSkusPretlak = co.PotSysSkusPretlak
            zpl.PotSysVypocPretlak = co.PotSysVypocPretlak
            zpl.PotSysMenovitaSvetlost = co.PotSysMenovitaSvetlost
            zpl.PotSysVykonCerpadla = co.PotSysVykonCerpadla
            zpl.PotSysPracovnaLatka = co.PotSysPracovnaLatka
            zpl.PotSysDlzkaPotrubia = co.PotSysDlzkaPotrubia
            zpl.DatumZaradenia = co.DatumZaradenia
            zpl.Popis = co.PopisZariadenia
            zpl.BezpecSucin = co.BezpecSucin
            zpl.Poznamka = co.Poznamka
            zpl.PoznamkaZariadenia = zpl.PoznamkaZariadenia
            zpl.Dokumentacia = co.Dokumentacia
            zpl.BezpecnostnePrislusenstvo = co.BezpecnostnePrislusenstvo
            ' The device kind is matched by description and created when absent, committed
            ' together with this record by ImportTabulky.
            If Not co.DruhZariadenia Is Nothing Then
                Dim i As tDruhZariadeniaTlakove = euow.FindObject(GetType(tDruhZariadeniaTlakove), CriteriaOperator.Parse("Popis=?", co.DruhZariadenia.PopisDruhZariadenia))
                If i IsNot Nothing Then
                    zpl.DruhZariadeniaTlakove = i
                Else
                    Dim i2 As New tDruhZariadeniaTlakove(euow)
                    i2.Popis = co.DruhZariadenia.PopisDruhZariadenia
                    zpl.DruhZariadeniaTlakove = i2
                End If
            End If

            ' The location lookup and the organization overwrite follow the same rule as for
            ' lifting devices.
            If Not co.Umiestnenie Is Nothing Then
                Dim i As tUmiestnenie = euow.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Popis=?", co.Umiestnenie.Popis))
                If i IsNot Nothing Then
                    zpl.Umiestnenie = i
                    zpl.Umiestnenie.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                Else
                    Dim i2 As New tUmiestnenie(euow)
                    i2.Popis = co.Umiestnenie.Popis
                    i2.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                    zpl.Umiestnenie = i2
                End If
            End If

            zpl.Skupina = euow.GetObjectByKey(Of tSkupinaVtz)(GetOid(co.Skupina))
            zpl.ZariadenieElektricke = euow.GetObjectByKey(Of tVtzZariadenieElektricke)(GetOid(co.ZariadenieElektricke))
            zpl.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
            NaplnLog(co, zpl)
        ElseIf TabulkaCiel Is GetType(tVtzZariadeniePlynove) Then
            ' Copies a gas device with gas, pressure, flow and refrigerant values. Kind and
            ' location are resolved by description as in the other device branches.
            Dim co As BelreZo.ObneDor.VTZ.ZariadeniePlynove = o
            Dim zpl As New tVtzZariadeniePlynove(euow)
            zpl.Oid = co.Oid
            zpl.EvidencneCislo = co.EvidencneCislo
            zpl.Nazov = co.Nazov
            zpl.SerioveCislo = co.VyrobneCislo
            zpl.Osvedcenie = co.Osvedcenie
            zpl.TypoveOznacenie = co.TypoveOznacenie
            zpl.RokVyroby = co.RokVyroby
            zpl.Vyrobca = co.Vyrobca
            zpl.Popis = co.PopisZariadenia
            zpl.Dokumentacia = co.Dokumentacia
            zpl.DruhPlynu = co.DruhPlynu
            zpl.PretlakPlynu = co.PretlakPlynu
            zpl.PrietokPlynu = co.PrietokPlynu
            zpl.Vykon = co.Vykon
            zpl.DlzkaPlynovodu = co.DlzkaPlynovodu
            zpl.ObsahChladiva = co.ObsahChladiva
            zpl.DatumZaradenia = co.DatumZaradenia
            zpl.PoznamkaZariadenia = zpl.PoznamkaZariadenia
            zpl.Poznamka = co.Poznamka
            zpl.Dokumentacia = co.Dokumentacia
            If Not co.DruhZariadenia Is Nothing Then
                Dim i As tDruhZariadeniaPlynove = euow.FindObject(GetType(tDruhZariadeniaPlynove), CriteriaOperator.Parse("Popis=?", co.DruhZariadenia.PopisDruhZariadenia))
                If i IsNot Nothing Then
                    zpl.DruhZariadeniaPlynove = i
                Else
                    Dim i2 As New tDruhZariadeniaPlynove(euow)
                    If Not co.DruhZariadenia Is Nothing Then
                        i2.Popis = co.DruhZariadenia.PopisDruhZariadenia
                        zpl.DruhZariadeniaPlynove = i2
                    End If
                End If
            End If

            ' Location handling is identical to the other device branches, including the
            ' organization overwrite on reuse.
            If Not co.Umiestnenie Is Nothing Then
                Dim i As tUmiestnenie = euow.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Popis=?", co.Umiestnenie.Popis))
                If i IsNot Nothing Then
                    zpl.Umiestnenie = i
                    zpl.Umiestnenie.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                Else
                    Dim i2 As New tUmiestnenie(euow)
                    i2.Popis = co.Umiestnenie.Popis
                    i2.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                    zpl.Umiestnenie = i2
                End If
            End If

            zpl.Skupina = euow.GetObjectByKey(Of tSkupinaVtz)(GetOid(co.Skupina))
            zpl.ZariadenieElektricke = euow.GetObjectByKey(Of tVtzZariadenieElektricke)(GetOid(co.ZariadenieElektricke))
            zpl.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
            NaplnLog(co, zpl)
        ElseIf TabulkaCiel Is GetType(tVtzZariadeniePHP) Then
            ' Copies a fire extinguisher device. Its state comes from the capability code list,
            ' which Import loads into the device state table under the same Oids.
            Dim co As BelreZo.ObneDor.VTZ.ZariadeniePHP = o
            Dim zpl As New tVtzZariadeniePHP(euow)
            zpl.Oid = co.Oid
            zpl.EvidencneCislo = co.EvidencneCislo
            zpl.Nazov = co.Nazov
            zpl.SerioveCislo = co.VyrobneCislo
            zpl.RokVyroby = co.RokVyroby
            zpl.UmiestnenieText = co.UmiestnenieText
            zpl.PoznamkaZariadenia = zpl.PoznamkaZariadenia
            zpl.DatumZaradenia = co.DatumZaradenia
            zpl.Poznamka = co.Poznamka
            zpl.Dokumentacia = co.Dokumentacia
            zpl.TypoveOznacenie = co.TypoveOznacenie
            zpl.Osvedcenie = co.Osvedcenie
            zpl.Stav = euow.GetObjectByKey(Of tStavZariadenia)(GetOid(co.Schopnost))


            ' Extinguisher kinds are matched by description and created on first use.
            If Not co.DruhZariadenia Is Nothing Then
                Dim i As tDruhZariadeniaPHP = euow.FindObject(GetType(tDruhZariadeniaPHP), CriteriaOperator.Parse("Popis=?", co.DruhZariadenia.PopisDruhZariadenia))
                If i IsNot Nothing Then
                    zpl.DruhZariadeniaPhp = i
                Else
                    Dim i2 As New tDruhZariadeniaPHP(euow)
                    i2.Popis = co.DruhZariadenia.PopisDruhZariadenia
                    zpl.DruhZariadeniaPhp = i2
                End If
            End If

            ' The manufacturer is resolved by Oid from the manufacturer code list, imported
            ' earlier in Import.
            zpl.VyrobcaZariadeni = euow.GetObjectByKey(Of tCisVyrobca)(GetOid(co.VyrobcaZariadeni))

            zpl.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))

            NaplnLog(co, zpl)
        ElseIf TabulkaCiel Is GetType(tVtzZariadenieNezaradene) Then
            ' Copies an unclassified device with its named free parameters. Group, kind, location
            ' and type code list are resolved as in the other device branches.
            Dim co As BelreZo.ObneDor.VTZ.ZariadenieNezaradene = o
            Dim zpl As New tVtzZariadenieNezaradene(euow)
            zpl.Oid = co.Oid
            zpl.EvidencneCislo = co.EvidencneCislo
            zpl.Nazov = co.Nazov
            zpl.SerioveCislo = co.VyrobneCislo
            zpl.TypoveOznacenie = co.TypoveOznacenie
            zpl.RokVyroby = co.RokVyroby
            zpl.Vyrobca = co.Vyrobca
            zpl.Dokumentacia = co.Dokumentacia
            zpl.PrvyParameter = co.PrvyParameter
            zpl.NazovPrvehoParametra = co.NazovPrvehoParametra
            zpl.DruhyParameter = co.DruhyParameter
            zpl.NazovDruhehoParametra = co.NazovDruhehoParametra
            zpl.TretiParameter = co.TretiParameter
            zpl.NazovTretiehoParametra = co.NazovTretiehoParametra
            zpl.StvrtyParameter = co.NazovStvrtehoParametra
            zpl.PiatyParameter = co.PiatyParameter
            zpl.NazovPiatehoParametra = co.NazovPiatehoParametra
            zpl.DatumZaradenia = co.DatumZaradenia
            zpl.Osvedcenie = co.Osvedcenie
            zpl.Skupina = euow.GetObjectByKey(Of tSkupinaVtz)(GetOid(co.Skupina))
            ' Unclassified device kinds are matched by description and created when not found.
            If Not co.DruhZariadenia Is Nothing Then
                Dim i As tDruhZariadeniaNezaradene = euow.FindObject(GetType(tDruhZariadeniaNezaradene), CriteriaOperator.Parse("Popis=?", co.DruhZariadenia.PopisDruhZariadenia))
                If i IsNot Nothing Then
                    zpl.DruhZariadeniaNezaradene = i
                Else
                    Dim i2 As New tDruhZariadeniaNezaradene(euow)
                    i2.Popis = co.DruhZariadenia.PopisDruhZariadenia
                    zpl.DruhZariadeniaNezaradene = i2
                End If
            End If

            ' Location lookup by description, with the organization overwritten on reuse.
            If Not co.Umiestnenie Is Nothing Then
                Dim i As tUmiestnenie = euow.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Popis=?", co.Umiestnenie.Popis))
                If i IsNot Nothing Then
                    zpl.Umiestnenie = i
                    zpl.Umiestnenie.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                Else
                    Dim i2 As New tUmiestnenie(euow)
                    i2.Popis = co.Umiestnenie.Popis
                    i2.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                    zpl.Umiestnenie = i2
                End If
            End If
            ' The type code list entry is resolved by Oid, so the type table must be imported
            ' before this table.
            zpl.TypCisZariadenia = euow.GetObjectByKey(Of tTypZariadenia)(GetOid(co.TypCisZariadenia))
            zpl.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
            zpl.Poznamka = co.Poznamka
            NaplnLog(co, zpl)
        ElseIf TabulkaCiel Is GetType(tVtzZariadenieElektricke) Then
            ' Copies an electrical device with power, voltage, current and protection data. Only
            ' the location is resolved by description here; no device kind is set.
            Dim co As BelreZo.ObneDor.VTZ.ZariadenieElektricke = o
            Dim zpl As New tVtzZariadenieElektricke(euow)
            zpl.Oid = co.Oid
            zpl.EvidencneCislo = co.EvidencneCislo
            zpl.Nazov = co.Nazov
            zpl.SerioveCislo = co.VyrobneCislo
            zpl.TypoveOznacenie = co.TypoveOznacenie
            zpl.RokVyroby = co.RokVyroby
            zpl.Vyrobca = co.Vyrobca
            zpl.Dokumentacia = co.Dokumentacia
            zpl.PrikonVykon = co.PrikonVykon
            zpl.MenoviteNapatie = co.MenoviteNapatie
            zpl.Prud = co.Prud
            zpl.Krytie = co.Krytie
            zpl.BleskSustava = co.BleskSustava
            zpl.DatumZaradenia = co.DatumZaradenia
            zpl.HladinaOchrany = co.HladinaOchrany
            zpl.Osvedcenie = co.Osvedcenie
            zpl.Skupina = euow.GetObjectByKey(Of tSkupinaVtz)(GetOid(co.Skupina))
            If Not co.DruhZariadenia Is Nothing Then
            End If

            ' Location lookup by description, with the organization overwritten on reuse.
            If Not co.Umiestnenie Is Nothing Then
                Dim i As tUmiestnenie = euow.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Popis=?", co.Umiestnenie.Popis))
                If i IsNot Nothing Then
                    zpl.Umiestnenie = i
                    zpl.Umiestnenie.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                Else
                    Dim i2 As New tUmiestnenie(euow)
                    i2.Popis = co.Umiestnenie.Popis
                    i2.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                    zpl.Umiestnenie = i2
                End If
            End If
            zpl.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
            zpl.Poznamka = co.Poznamka
            NaplnLog(co, zpl)

        ElseIf TabulkaCiel Is GetType(tVtzZariadenieDraha) Then
            ' Copies a track device with load, length, gauge and height values. Kind and location
            ' are resolved by description, and the link to an electrical device is set only when
            ' the source has one.
            Dim co As BelreZo.ObneDor.VTZ.ZariadenieDraha = o
            Dim zpl As New tVtzZariadenieDraha(euow)
            zpl.Oid = co.Oid
            zpl.EvidencneCislo = co.EvidencneCislo
            zpl.Nazov = co.Nazov
            zpl.SerioveCislo = co.VyrobneCislo
            zpl.DatumZaradenia = co.DatumZaradenia
            zpl.Osvedcenie = co.Osvedcenie
            zpl.TypoveOznacenie = co.TypoveOznacenie
            zpl.RokVyroby = co.RokVyroby
            zpl.Vyrobca = co.Vyrobca
            zpl.Dokumentacia = co.Dokumentacia
            zpl.Popis = co.PopisZariadenia
            zpl.DrahaZatazenie = co.DrahaZatazenie
            zpl.DrahaDlzka = co.DrahaDlzka
            zpl.DrahaRozchod = co.DrahaRozchod
            zpl.DrahaVyskovaUroven = co.DrahaVyskovaUroven
            zpl.Skupina = euow.GetObjectByKey(Of tSkupinaVtz)(GetOid(co.Skupina))
            ' Track kinds are matched by description and created when missing.
            If Not co.DruhZariadenia Is Nothing Then
                Dim i As tDruhZariadeniaDraha = euow.FindObject(GetType(tDruhZariadeniaDraha), CriteriaOperator.Parse("Popis=?", co.DruhZariadenia.PopisDruhZariadenia))
                If i IsNot Nothing Then
                    zpl.DruhZariadeniaDraha = i
                Else
                    Dim i2 As New tDruhZariadeniaDraha(euow)
                    If Not co.DruhZariadenia Is Nothing Then
                        i2.Popis = co.DruhZariadenia.PopisDruhZariadenia
                        zpl.DruhZariadeniaDraha = i2
                    End If
                End If
            End If

            ' Location lookup by description, with the organization overwritten on reuse.
            If Not co.Umiestnenie Is Nothing Then
                Dim i As tUmiestnenie = euow.FindObject(GetType(tUmiestnenie), CriteriaOperator.Parse("Popis=?", co.Umiestnenie.Popis))
                If i IsNot Nothing Then
                    zpl.Umiestnenie = i
                    zpl.Umiestnenie.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                Else
                    Dim i2 As New tUmiestnenie(euow)
                    i2.Popis = co.Umiestnenie.Popis
                    i2.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
                    zpl.Umiestnenie = i2
                End If
            End If


            ' Only set when the source links an electrical device, so an unlinked source leaves
            ' the target reference at its default.
            If Not co.ZariadenieElektricke Is Nothing Then
                zpl.ZariadenieElektricke = euow.GetObjectByKey(Of tVtzZariadenieElektricke)(GetOid(co.ZariadenieElektricke))
            End If

            zpl.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
            zpl.Poznamka = co.Poznamka
            NaplnLog(co, zpl)
        ElseIf TabulkaCiel Is GetType(tTypZariadenia) Then
            ' The following small branches copy code list rows one to one, keeping the source Oid
            ' so that later tables can resolve them by key.
            Dim co As BelreZo.ObneDor.VTZ.CisTypovZariadeni = o
            Dim ktp As New tTypZariadenia(euow)
            ktp.Oid = co.Oid
            ktp.PopisZariadenie = co.PopisZariadenie
            NaplnLog(co, ktp)
        ElseIf TabulkaCiel Is GetType(tTypSkolenia) Then
            Dim co As BelreZo.ObneDor.VTZ.TypSkolenia = o
            Dim upr As New tTypSkolenia(euow)
            upr.Oid = co.Oid
            upr.TypSkolenia = co.TypSkolenia
            upr.LehotaSkolenia = co.LehotaSkolenia
            NaplnLog(co, upr)
        ElseIf TabulkaCiel Is GetType(tSkupinaVtz) Then
            Dim co As BelreZo.ObneDor.VTZ.CisSkupina = o
            Dim upr As New tSkupinaVtz(euow)
            upr.Oid = co.Oid
            upr.SkupinaKod = co.SkupinaKod
            upr.SkupinaNazov = co.SkupinaNazov
            upr.RevizneLehoty = co.RevizneLehoty
            NaplnLog(co, upr)
        ElseIf TabulkaCiel Is GetType(tStavZariadenia) Then
            ' One target state table is fed from two sources: capabilities supply the name from
            ' PopisSchopnost, and device states supply it from Posudok.
            If TabulkaZdroj Is GetType(CisSchopnostiPHP) Then
                Dim co As BelreZo.ObneDor.VTZ.CisSchopnostiPHP = o
                Dim s As New tStavZariadenia(euow)
                s.Oid = co.Oid
                s.Nazov = co.PopisSchopnost
                NaplnLog(co, s)
            Else
                Dim co As BelreZo.ObneDor.VTZ.StavZariadenia = o
                Dim s As New tStavZariadenia(euow)
                s.Oid = co.Oid
                s.Nazov = co.Posudok
                NaplnLog(co, s)
            End If

        ElseIf TabulkaCiel Is GetType(tProstredieVtz) Then
            Dim co As BelreZo.ObneDor.VTZ.CisProstredie = o
            Dim ksk As New tProstredieVtz(euow)
            ksk.Oid = co.Oid
            ksk.ProstredieKod = co.ProstredieKod
            ksk.ProstredieNazov = co.ProstredieNazov
            NaplnLog(co, ksk)
        ElseIf TabulkaCiel Is GetType(tDruhZariadeniaDraha) Then
            ' Track kinds are never copied as a table; the track device branch creates them on
            ' demand from descriptions.
            Return
        ElseIf TabulkaCiel Is GetType(tDruhHasiva) Then
            Dim co As BelreZo.ObneDor.VTZ.CisDruhHasiva = o
            Dim vyr As New tDruhHasiva(euow)
            vyr.Oid = co.Oid
            vyr.PopisDruhHasiva = co.PopisDruhHasiva
            NaplnLog(co, vyr)
        ElseIf TabulkaCiel Is GetType(tDefiniciaPrehliadky) Then
            ' Builds a per-device inspection definition with the source Oid and interval. The kind
            ' mapping and the device kind order follow the inspection branch, but the catalog
            ' lookup never includes the description.
            Dim co As BelreZo.ObneDor.VTZ.DefiniciaPrehliadky = o
            Dim def As New tDefiniciaPrehliadky(euow)
            def.Oid = co.Oid

            Dim DruhPrehliadky As EnumDruhPrehliadky
            Select Case co.Druh
                Case Konstanty.STR_ÚradnáSkúška
                    DruhPrehliadky = EnumDruhPrehliadky.Úradná_skúška
                Case Konstanty.STR_VonkPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Vonkajšia_prehliadka
                Case Konstanty.STR_VnútornáPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Vnútorná_prehliadka
                Case Konstanty.STR_TlakováSkúška
                    DruhPrehliadky = EnumDruhPrehliadky.Tlaková_skúška
                Case Konstanty.STR_OdbornaPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Odborná_prehliadka
                Case Konstanty.STR_OdbornaSkuska
                    DruhPrehliadky = EnumDruhPrehliadky.Odborná_skúška
                Case Konstanty.STR_PravidelnaPrehliadka
                    DruhPrehliadky = EnumDruhPrehliadky.Pravidelná_prehliadka
                Case Else
                    DruhPrehliadky = EnumDruhPrehliadky.Iná_prehliadka
            End Select

            Dim DruhZariadenia As EnumDruhVTZ = EnumDruhVTZ.Nezaradené
            If Not co.ZariadenieDraha Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Dráha
            ElseIf Not co.ZariadenieElektricke Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Elektrické
            ElseIf Not co.ZariadenieNezaradene Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Nezaradené
            ElseIf Not co.ZariadeniePHP Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.PHP
            ElseIf Not co.ZariadeniePlynove Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Plynové
            ElseIf Not co.ZariadenieTlakove Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Tlakové
            ElseIf Not co.ZariadenieZdvihacie Is Nothing Then
                DruhZariadenia = EnumDruhVTZ.Zdvíhacie
            End If

            ' A missing catalog row is created with a description of the form "kind; performer"
            ' and the source interval. It is not saved explicitly and is only reachable through
            ' its assignment to def.
            Dim defi As tCisDefiniciePrehliadky = euow.FindObject(GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz=? and TypPrehliadky=? and Vykonavatel=?", DruhZariadenia, DruhPrehliadky, co.Vykonavatel))
            If defi Is Nothing Then
                'nenasiel
                Dim defn As New tCisDefiniciePrehliadky(euow)
                defn.DruhVtz = DruhZariadenia
                defn.Popis = $"{co.Druh}; {co.Vykonavatel}"
                defn.TypPrehliadky = DruhPrehliadky
                defn.Vykonavatel = co.Vykonavatel
                defn.Interval = co.Interval
                defn.GenerujPodla = EnumGenerujPodla.zaradenia
                def.Definicia = defn
            Else
                def.Definicia = defi
            End If

            def.Interval = co.Interval
            ' The device is attached using the first non-null reference in the order electrical,
            ' track, unclassified, PHP, gas, pressure, lifting.
            If Not co.ZariadenieElektricke Is Nothing Then
                def.ZariadenieElektricke = euow.GetObjectByKey(Of tVtzZariadenieElektricke)(GetOid(co.ZariadenieElektricke))
            ElseIf Not co.ZariadenieDraha Is Nothing Then
                def.ZariadenieDraha = euow.GetObjectByKey(Of tVtzZariadenieDraha)(GetOid(co.ZariadenieDraha))
            ElseIf Not co.ZariadenieNezaradene Is Nothing Then
                def.ZariadenieNezaradene = euow.GetObjectByKey(Of tVtzZariadenieNezaradene)(GetOid(co.ZariadenieNezaradene))
            ElseIf Not co.ZariadeniePHP Is Nothing Then
                def.ZariadeniePHP = euow.GetObjectByKey(Of tVtzZariadeniePHP)(GetOid(co.ZariadeniePHP))
            ElseIf Not co.ZariadeniePlynove Is Nothing Then
                def.ZariadeniePlynove = euow.GetObjectByKey(Of tVtzZariadeniePlynove)(GetOid(co.ZariadeniePlynove))
            ElseIf Not co.ZariadenieTlakove Is Nothing Then
                def.ZariadenieTlakove = euow.GetObjectByKey(Of tVtzZariadenieTlakove)(GetOid(co.ZariadenieTlakove))
            ElseIf Not co.ZariadenieZdvihacie Is Nothing Then
                def.ZariadenieZdvihacie = euow.GetObjectByKey(Of tVtzZariadenieZdvihacie)(GetOid(co.ZariadenieZdvihacie))
            End If

            NaplnLog(co, def)
        ElseIf TabulkaCiel Is GetType(tCisVyrobca) Then
            Dim co As BelreZo.ObneDor.VTZ.CisVyrobca = o
            Dim vyr As New tCisVyrobca(euow)
            vyr.Oid = co.Oid
            vyr.Nazov = co.VyrobcaZariadenia
            NaplnLog(co, vyr)
        ElseIf TabulkaCiel Is GetType(tKategoriaMailingu) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaMailingu = o
            Dim vyr As New tKategoriaMailingu(euow)
            vyr.Oid = co.Oid
            vyr.Nazov = co.Nazov
            NaplnLog(co, vyr)
        ElseIf TabulkaCiel Is GetType(tStavUlohy) And TabulkaZdroj Is GetType(StavUlohy) Then
            Dim co As BelreZo.ObneDor.VTZ.StavUlohy = o
            Dim vyr As New tStavUlohy(euow)
            vyr.Oid = co.Oid
            vyr.Stav = co.Stav
            vyr.StavID = co.StavID
            vyr.Pevne = co.Pevne
            NaplnLog(co, vyr)
        ElseIf TabulkaCiel Is GetType(tStavPripadu) And TabulkaZdroj Is GetType(StavUlohy) Then
            Dim co As BelreZo.ObneDor.VTZ.StavUlohy = o
            Dim vyr As New tStavPripadu(euow)
            vyr.Oid = co.Oid
            vyr.Stav = co.Stav
            vyr.StavID = co.StavID
            NaplnLog(co, vyr)
        ElseIf TabulkaCiel Is GetType(tTypAktivity) Then
            Dim co As BelreZo.ObneDor.VTZ.TypAktivity = o
            Dim rozp As New tTypAktivity(euow)
            rozp.Oid = co.Oid
            rozp.Nazov = co.Nazov
            NaplnLog(co, rozp)
        ElseIf TabulkaCiel Is GetType(tStavPripadu) Then
            Dim co As BelreZo.ObneDor.VTZ.StavProjektu = o
            Dim stav As New tStavPripadu(euow)
            stav.Oid = co.Oid
            stav.Stav = co.Stav
            stav.StavID = co.StavID
            stav.Pevne = co.Pevne
            stav.Popis = co.Popis
            NaplnLog(co, stav)
        ElseIf TabulkaCiel Is GetType(tPodKategoriaPripadu) Then
            Dim co As BelreZo.ObneDor.VTZ.PodKategoriaProjektu = o
            Dim PodKategoria As New tPodKategoriaPripadu(euow)
            ' The parent category is resolved before the Oid is set. Categories must therefore be
            ' imported first for the link to resolve.
            PodKategoria.Kategoria = euow.GetObjectByKey(Of tKategoriaPripadu)(GetOid(co.KategoriaAktivity))
            PodKategoria.Oid = co.Oid
            PodKategoria.Nazov = co.Nazov
            NaplnLog(co, PodKategoria)
        ElseIf TabulkaCiel Is GetType(tKategoriaPripadu) And TabulkaZdroj Is GetType(KategoriaProjektu) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaProjektu = o
            Dim Kategoria As New tKategoriaPripadu(euow)
            ' Every category copied from project categories is typed as a business case.
            Kategoria.Typ = eTypPripadu.Obchod
            Kategoria.Oid = co.Oid
            Kategoria.Nazov = co.Nazov
            NaplnLog(co, Kategoria)
        ElseIf TabulkaCiel Is GetType(tDolezitostKontaktu) Then
            Dim co As BelreZo.ObneDor.VTZ.DolezitostKontaktu = o
            Dim zam As New tDolezitostKontaktu(euow)
            zam.Oid = co.Oid
            zam.Nazov = co.Dolezitost
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tKategoriaKontaktu1) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaKontaktu1 = o
            Dim zam As New tKategoriaKontaktu1(euow)
            zam.Oid = co.Oid
            zam.Nazov = co.Nazov
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tKategoriaKontaktu2) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaKontaktu2 = o
            Dim zam As New tKategoriaKontaktu2(euow)
            zam.Oid = co.Oid
            zam.Nazov = co.Nazov
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tKategoriaKontaktu3) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaKontaktu3 = o
            Dim zam As New tKategoriaKontaktu3(euow)
            zam.Oid = co.Oid
            zam.Nazov = co.Nazov
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tTypOrganizacie) Then
            Dim co As BelreZo.ObneDor.VTZ.TypOrganizacie = o
            Dim zam As New tTypOrganizacie(euow)
            zam.Oid = co.Oid
            zam.Typ = co.Typ
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tZdrojKontaktu) Then
            Dim co As BelreZo.ObneDor.VTZ.ZdrojKontaktu = o
            Dim zam As New tZdrojKontaktu(euow)
            zam.Oid = co.Oid
            zam.Zdroj = co.Zdroj
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tStavKontaktu) Then
            Dim co As BelreZo.ObneDor.VTZ.StavKontaktu = o
            Dim zam As New tStavKontaktu(euow)
            zam.Oid = co.Oid
            zam.Stav = co.Stav
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tDolezitostOsoby) Then
            Dim co As BelreZo.ObneDor.VTZ.DolezitostOsoby = o
            Dim zam As New tDolezitostOsoby(euow)
            zam.Oid = co.Oid
            zam.Dolezitost = co.Dolezitost
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tKategoriaOsoby1) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaOsoby1 = o
            Dim zam As New tKategoriaOsoby1(euow)
            zam.Oid = co.Oid
            zam.Nazov = co.Nazov
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tKategoriaOsoby2) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaOsoby2 = o
            Dim zam As New tKategoriaOsoby2(euow)
            zam.Oid = co.Oid
            zam.Nazov = co.Nazov
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tKategoriaOsoby3) Then
            Dim co As BelreZo.ObneDor.VTZ.KategoriaOsoby3 = o
            Dim zam As New tKategoriaOsoby3(euow)
            zam.Oid = co.Oid
            zam.Nazov = co.Nazov
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tZdrojOsoby) Then
            Dim co As BelreZo.ObneDor.VTZ.ZdrojOsoby = o
            Dim zam As New tZdrojOsoby(euow)
            zam.Oid = co.Oid
            zam.Zdroj = co.Zdroj
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tStavOsoby) Then
            Dim co As BelreZo.ObneDor.VTZ.StavOsoby = o
            Dim zam As New tStavOsoby(euow)
            zam.Oid = co.Oid
            zam.Stav = co.Stav
            NaplnLog(co, zam)
        ElseIf TabulkaCiel Is GetType(tZaradenieOsoby) Then
            Dim co As BelreZo.ObneDor.VTZ.Zaradenie = o
            Dim zar As New tZaradenieOsoby(euow)
            zar.Oid = co.Oid
            zar.Funkcia = co.Funkcia
            NaplnLog(co, zar)
        ElseIf TabulkaCiel Is GetType(tTitul) Then
            Dim co As BelreZo.ObneDor.VTZ.Titul = o
            Dim cum As New tTitul(euow)
            cum.Oid = co.Oid
            cum.Titul = co.c
            NaplnLog(co, cum)
        ElseIf TabulkaCiel Is GetType(tTypCisla) Then
            ' Number types are deduplicated by TypID, not Oid. When the target already has that
            ' TypID, the source row is skipped and GetTypCisla maps numbers to the existing row by
            ' TypID.
            Dim co As BelreZo.ObneDor.VTZ.TypCisla = o
            Dim tn As tTypCisla = euow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", co.TypID))
            If tn Is Nothing Then
                Dim cn As New tTypCisla(euow)
                cn.Oid = co.Oid
                cn.Pevne = co.Pevne
                cn.Typ = co.Typ
                cn.TypID = co.TypID
                NaplnLog(co, cn)
            End If
        ElseIf TabulkaCiel Is GetType(tOrganizacia) Then
            ' Organizations, establishments and persons reuse the found object when ImportTabulky
            ' passes one for an update. Their helpers save and commit on their own.
            Dim co As BelreZo.ObneDor.VTZ.Organizacia = o
            Dim uj As tOrganizacia
            If c Is Nothing Then
                uj = New tOrganizacia(euow)
            Else
                uj = c
            End If
            ImportOrganizacia(co, uj)
        ElseIf TabulkaCiel Is GetType(tPrevadzka) Then
            Dim co As BelreZo.ObneDor.VTZ.Prevadzka = o
            Dim uj As tPrevadzka
            If c Is Nothing Then
                uj = New tPrevadzka(euow)
            Else
                uj = c
            End If
            ImportPrevadzka(co, uj)
        ElseIf TabulkaCiel Is GetType(tOsoba) Then
            Dim co As BelreZo.ObneDor.VTZ.Osoba = o
            Dim uj As tOsoba
            If c Is Nothing Then
                uj = New tOsoba(euow)
            Else
                uj = c
            End If
            ImportOsoba(co, uj)
        ElseIf TabulkaCiel Is GetType(tPripad) Then
            ' Cases come from two sources: projects map straight to cases, and tasks either become
            ' separate cases or are folded into their project's case.
            If TabulkaZdroj Is GetType(BelreZo.ObneDor.VTZ.Projekt) Then
                Dim co As BelreZo.ObneDor.VTZ.Projekt = o
                Dim uj As tPripad
                If c Is Nothing Then
                    uj = New tPripad(euow)
                Else
                    uj = c
                End If
                ImportProjekt(co, uj)
            Else
                Dim co As BelreZo.ObneDor.VTZ.Uloha = o
                Dim uloha As tPripad = Nothing
                Dim zlucit As Boolean = False
                If c Is Nothing Then
                    ' A task is folded into its project's case only when the project has exactly
                    ' this one task, the task has no attachments, and ObneDorDat is set. Otherwise
                    ' every task becomes a separate case.
                    If Not co.Projekt Is Nothing Then
                        'ako Projekt ukážkových dát
                        If co.Projekt.Ulohy.Count = 1 And co.Prilohy.Count = 0 And ObneDorDat Then
                            uloha = euow.GetObjectByKey(Of tPripad)(GetOid(co.Projekt))
                        End If
                    End If
                    ' Finding the project's case means the task is folded into it. zlucit then
                    ' tells ImportUloha to keep the case's own key, category, state and
                    ' description.
                    If uloha Is Nothing Then
                        uloha = New tPripad(euow)
                    Else
                        zlucit = True
                    End If
                Else
                    uloha = c
                End If
                ImportUloha(co, uloha, zlucit)
            End If
        ElseIf TabulkaCiel Is GetType(tUloha) Then
            ' A source task arriving for the task table still becomes a case, not a task row.
            If TabulkaZdroj Is GetType(BelreZo.ObneDor.VTZ.Uloha) Then
                Dim co As BelreZo.ObneDor.VTZ.Uloha = o
                Dim uj As tPripad = Nothing
                If c Is Nothing Then
                    If uj Is Nothing Then
                        uj = New tPripad(euow)
                    End If
                Else
                    uj = c
                End If
                ImportUloha(co, uj)
            ElseIf TabulkaZdroj Is GetType(BelreZo.ObneDor.VTZ.Aktivita) Then
                Dim co As BelreZo.ObneDor.VTZ.Aktivita = o
                ' Only activities that belong to no task are copied on their own; activities of a
                ' task come in through the task's history in ImportUloha.
                If co.Uloha Is Nothing Then
                    Dim uj As tUloha = Nothing
                    If c Is Nothing Then
                        If uj Is Nothing Then
                            uj = New tUloha(euow)
                        End If
                    Else
                        uj = c
                    End If
                    ImportAktivita(co, uj)
                End If
            End If
        ElseIf TabulkaCiel Is GetType(tDovodVyradenia) Then
            Dim co As BelreZo.ObneDor.VTZ.DovodVyradenia = o
            Dim przb As New tDovodVyradenia(euow)
            przb.Oid = co.Oid
            przb.Nazov = co.Dovod
            NaplnLog(co, przb)
        ElseIf TabulkaCiel Is GetType(tStavZariadenia) Then
            Dim co As BelreZo.ObneDor.VTZ.StavZariadenia = o
            Dim umi As New tStavZariadenia(euow)
            umi.Oid = co.Oid
            NaplnLog(co, umi)
        ElseIf TabulkaCiel Is GetType(tUmiestnenie) Then
            ' A location takes its description from the source name, and its organization and
            ' state are resolved by Oid.
            Dim co As BelreZo.ObneDor.VTZ.Umiestnenie = o
            Dim umi As New tUmiestnenie(euow)
            umi.Oid = co.Oid
            umi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(co.Organizacia))
            umi.Budova = co.Budova
            umi.Popis = co.Nazov
            umi.Ulica = co.Ulica
            umi.Mesto = co.Mesto
            umi.Poschodie = co.Poschodie
            umi.Kancelaria = co.Kancelaria
            umi.PSC = co.PSC
            umi.Stat = euow.GetObjectByKey(Of tStat)(GetOid(co.Stat))
            NaplnLog(co, umi)
        ElseIf TabulkaCiel Is GetType(tKategoriaZariadenia) Then
            ' Product cards become equipment categories with number and name.
            Dim co As BelreZo.ObneDor.VTZ.ProduktKarta = o
            Dim kat As New tKategoriaZariadenia(euow)
            kat.Oid = co.Oid
            kat.Cislo = co.Cislo
            kat.Nazov = co.Nazov
            NaplnLog(co, kat)
        ElseIf TabulkaCiel Is GetType(tMailing) Then
            ' Mailings reuse a passed object on update and resolve their creator and category by
            ' Oid.
            Dim co As BelreZo.ObneDor.VTZ.Mailing = o
            Dim uj As tMailing
            If c Is Nothing Then
                uj = New tMailing(euow)
            Else
                uj = c
            End If
            uj.Oid = co.Oid
            uj.CisloMailingu = co.CisloMailingu
            uj.Popis = co.Popis
            uj.Predmet = co.Predmet
            uj.DatumVytvorenia = co.DatumVytvorenia
            uj.Sablona = co.Sablona
            uj.Vytvoril = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(co.Vytvoril))
            uj.Kategoria = euow.GetObjectByKey(Of tKategoriaMailingu)(GetOid(co.Kategoria))
            NaplnLog(co, uj)
        ElseIf TabulkaCiel Is GetType(tMailZoznam) Then
            ' A mailing list entry links to a communication number that PridajCisla created with
            ' the same Oid, so contacts must be imported before mailing lists.
            Dim co As BelreZo.ObneDor.VTZ.MailZoznam = o
            Dim uj As tMailZoznam
            If c Is Nothing Then
                uj = New tMailZoznam(euow)
            Else
                uj = c
            End If
            uj.Oid = co.Oid
            uj.Mailing = euow.GetObjectByKey(Of tMailing)(GetOid(co.Mailing))
            uj.MailKontakt = euow.GetObjectByKey(Of tKomunikacneCislo)(GetOid(co.MailKontakt))
            uj.Stav = co.Stav
            uj.PopisStavu = co.PopisStavu
            uj.DatumOdoslania = co.DatumOdoslania
            NaplnLog(co, uj)
        End If

    End Sub

    ''' <summary>
    ''' Fills an organization from its source, then adds its addresses and numbers through
    ''' PridajAdresy and PridajCisla. It saves and commits so that the organization and its children
    ''' are written together before the next record.
    ''' </summary>
    Private Sub ImportOrganizacia(oo As BelreZo.ObneDor.VTZ.Organizacia, oi As tOrganizacia)
        oi.Oid = oo.Oid
        oi.Nazov = oo.Nazov
        oi.IdOrganizacie = oo.IdOrganizacie
        oi.AktualizujDodod = oo.AktualizujDodod
        oi.Dolezitost = euow.GetObjectByKey(Of tDolezitostKontaktu)(GetOid(oo.Dolezitost))
        oi.EswID = oo.EswID
        oi.ICO = oo.ICO
        oi.Kategoria1 = euow.GetObjectByKey(Of tKategoriaKontaktu1)(GetOid(oo.Kategoria1))
        oi.Kategoria2 = euow.GetObjectByKey(Of tKategoriaKontaktu2)(GetOid(oo.Kategoria2))
        oi.Kategoria3 = euow.GetObjectByKey(Of tKategoriaKontaktu3)(GetOid(oo.Kategoria3))
        oi.Neplatny = oi.Neplatny
        oi.Oasis = oi.Oasis
        oi.ObratMinRocny = oi.ObratMinRocny
        oi.ObratRocny = oi.ObratRocny
        oi.TypOrganizacie = euow.GetObjectByKey(Of tTypOrganizacie)(GetOid(oo.TypOrganizacie))
        oi.Priradeny = euow.GetObjectByKey(Of tUzivatel)(GetOid(oo.Priradeny))
        oi.SkratenyNazov = oo.SkratenyNazov
        oi.ZdrojKontaktu = euow.GetObjectByKey(Of tZdrojKontaktu)(GetOid(oo.ZdrojKontaktu))
        oi.Stav = euow.GetObjectByKey(Of tStavKontaktu)(GetOid(oo.Stav))
        oi.Poznamka = oo.Poznamka
        oi.PohladavkyPoSplatnosti = oo.PohladavkyPoSplatnosti
        ' The target tax registration field takes the source member RegCis.
        oi.ICDPH = oo.RegCis
        oi.z_r1 = oo.z_r1

        ' Audit fields are copied before the children are added; each child address and number
        ' gets its own audit copy in the helpers.
        NaplnLog(oo, oi)
        PridajAdresy(oo, oi)
        PridajCisla(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Fills an establishment. Its organization comes from the source member Kontakt, so
    ''' organizations must be committed first.
    ''' </summary>
    Private Sub ImportPrevadzka(oo As BelreZo.ObneDor.VTZ.Prevadzka, oi As tPrevadzka)
        oi.Oid = oo.Oid
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Kontakt))
        oi.Nazov = oo.Nazov
        oi.IdPrevadzky = oo.IdPrevadzky
        oi.Dolezitost = euow.GetObjectByKey(Of tDolezitostKontaktu)(GetOid(oo.Dolezitost))
        oi.Kategoria1 = euow.GetObjectByKey(Of tKategoriaKontaktu1)(GetOid(oo.Kategoria1))
        oi.Kategoria2 = euow.GetObjectByKey(Of tKategoriaKontaktu2)(GetOid(oo.Kategoria2))
        oi.Kategoria3 = euow.GetObjectByKey(Of tKategoriaKontaktu3)(GetOid(oo.Kategoria3))
        oi.Neplatny = oi.Neplatny
        oi.Oasis = oi.Oasis
        oi.ObratMinRocny = oi.ObratMinRocny
        oi.ObratRocny = oi.ObratRocny
        oi.Priradeny = euow.GetObjectByKey(Of tUzivatel)(GetOid(oo.Priradeny))
        oi.SkratenyNazov = oo.SkratenyNazov
        oi.Stav = euow.GetObjectByKey(Of tStavKontaktu)(GetOid(oo.Stav))
        oi.Poznamka = oo.Poznamka

        NaplnLog(oo, oi)
        ' Addresses and numbers are attached to the establishment; the helpers pick the owner
        ' reference by the runtime type of oi.
        PridajAdresy(oo, oi)
        PridajCisla(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Fills a person. The establishment, organization, user and person lookups are resolved by
    ''' Oid, so all of them must be imported before persons, as Import does.
    ''' </summary>
    Private Sub ImportOsoba(oo As BelreZo.ObneDor.VTZ.Osoba, oi As tOsoba)
        oi.Oid = oo.Oid
        oi.Meno = oo.Meno
        oi.Priezvisko = oo.Priezvisko
        oi.DatumNarodenia = oo.DatumNarodenia
        oi.Funkcia = oo.Funkcia
        oi.RodneCislo = oo.RodneCislo
        oi.COP = oo.COP
        oi.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(oo.Prevadzka))
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Organizacia))
        oi.Priradeny = euow.GetObjectByKey(Of tUzivatel)(GetOid(oo.Priradeny))
        oi.Dolezitost = euow.GetObjectByKey(Of tDolezitostOsoby)(GetOid(oo.Dolezitost))
        oi.Kategoria1 = euow.GetObjectByKey(Of tKategoriaOsoby1)(GetOid(oo.Kategoria1))
        oi.Kategoria2 = euow.GetObjectByKey(Of tKategoriaOsoby2)(GetOid(oo.Kategoria2))
        oi.Kategoria3 = euow.GetObjectByKey(Of tKategoriaOsoby3)(GetOid(oo.Kategoria3))
        oi.ZdrojKontaktu = euow.GetObjectByKey(Of tZdrojOsoby)(GetOid(oo.ZdrojKontaktu))
        oi.Stav = euow.GetObjectByKey(Of tStavOsoby)(GetOid(oo.Stav))
        oi.Zaradenie = euow.GetObjectByKey(Of tZaradenieOsoby)(GetOid(oo.Zaradenie))
        oi.Titul = euow.GetObjectByKey(Of tTitul)(GetOid(oo.Titul))
        oi.Poznamka = oo.Poznamka

        NaplnLog(oo, oi)
        ' Persons receive addresses and numbers but no billing address, which PridajAdresy skips
        ' for this type.
        PridajAdresy(oo, oi)
        PridajCisla(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Turns a project into a business case with the project's Oid. The case's device comes from
    ''' the source product and its state from the case state table.
    ''' </summary>
    Private Sub ImportProjekt(oo As Projekt, oi As tPripad)
        oi.Oid = oo.Oid
        oi.Typ = eTypPripadu.Obchod
        oi.Cislo = oo.CisloProjektu
        oi.Datum = oo.DatumVytvorenia
        oi.Termin = oo.TerminDokoncenia
        oi.Dokoncene = oo.Dokoncene
        oi.HotovePercent = oo.HotovePercent
        oi.Kategoria = euow.GetObjectByKey(Of tKategoriaPripadu)(GetOid(oo.Kategoria))
        oi.PodKategoria = euow.GetObjectByKey(Of tPodKategoriaPripadu)(GetOid(oo.PodKategoria))
        oi.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(oo.Prevadzka))
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Organizacia))
        oi.Zodpovedny = euow.GetObjectByKey(Of tUzivatel)(GetOid(oo.Zodpovedny))
        oi.Vytvoril = euow.GetObjectByKey(Of tUzivatel)(GetOid(oo.Vytvoril))
        oi.Naklady = oo.Naklady
        oi.Popis = oo.Popis
        oi.Poznamka = oo.Poznamka
        oi.Priorita = oo.Priorita
        oi.Zariadenie = euow.GetObjectByKey(Of tZariadenie)(GetOid(oo.Produkt))
        oi.Stav = euow.GetObjectByKey(Of tStavPripadu)(GetOid(oo.Stav))
        oi.Vynosy = oo.Vynosy
        NaplnLog(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Turns a standalone activity into a task row. Uloha False marks it as a plain activity rather
    ''' than an assignment, and the activity type comes from Uskutocnene.
    ''' </summary>
    Private Sub ImportAktivita(oo As BelreZo.ObneDor.VTZ.Aktivita, oi As tUloha)
        oi.Oid = oo.Oid
        oi.Uloha = False
        oi.Dokoncene = oo.Dokoncene
        oi.Datum = oo.DatumZmeny
        oi.DatumDo = oo.DatumZmenyDo
        oi.Aktivita = euow.GetObjectByKey(Of tTypAktivity)(GetOid(oo.Uskutocnene))
        oi.PopisAktivity = oo.Komentar
        oi.Vykonal = euow.GetObjectByKey(Of tUzivatel)(GetOid(oo.Zmenil))
        oi.Trvanie = oo.Trvanie
        oi.Cesta = oo.Cesta
        oi.Precitane = oo.Precitane
        oi.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(oo.Prevadzka))
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Organizacia))
        NaplnLog(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Fills a case from a task, then rebuilds the task history as a chain of task rows sorted by
    ''' change time. The first entry becomes a plain activity, each later entry becomes an
    ''' assignment taken from the previous entry's plan, and an unfinished last entry adds one more
    ''' open assignment. For example, history A, B, C with C unfinished gives activity A, B assigned
    ''' from A, C assigned from B, and a new open task planned in C.
    ''' </summary>
    Private Sub ImportUloha(uloha As BelreZo.ObneDor.VTZ.Uloha, proj As tPripad, Optional ByVal zlucit As Boolean = False)
        ' Unless folded into a project's case, the case takes the task's own key, category, parent
        ' project case, state and description. When folded, the project case keeps its own values
        ' and the task's attachments are moved onto it.
        If Not zlucit Then
            proj.Oid = uloha.Oid
            proj.Kategoria = euow.GetObjectByKey(Of tKategoriaPripadu)(GetOid(uloha.KategoriaUlohy))
            proj.Pripad = euow.GetObjectByKey(Of tPripad)(GetOid(uloha.Projekt))
            proj.Stav = euow.GetObjectByKey(Of tStavPripadu)(GetOid(uloha.Stav))
            proj.Popis = uloha.Popis
        Else
            If uloha.Prilohy.Count > 0 Then
                For Each Pr As BelreZo.ObneDor.VTZ.Priloha In uloha.Prilohy
                    Dim Pril = euow.GetObjectByKey(Of tPriloha)(Pr.Oid)
                    If Not Pril Is Nothing Then
                        ' The attachment is detached from the task and attached to the case, so it
                        ' stays reachable after the task disappears into its project.
                        Pril.Pripad = proj
                        Pril.Uloha = Nothing
                    End If
                Next
            End If
        End If
        proj.Typ = eTypPripadu.Obchod
        proj.Cislo = uloha.CisloUlohy
        proj.Datum = uloha.DatumVytvorenia
        proj.Termin = uloha.TerminDokoncenia
        proj.Dokoncene = uloha.Dokoncene
        proj.HotovePercent = uloha.HotovePercent
        proj.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(uloha.Prevadzka))
        proj.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(uloha.Organizacia))
        proj.Zodpovedny = euow.GetObjectByKey(Of tUzivatel)(GetOid(uloha.Zodpovedny))
        proj.Vytvoril = euow.GetObjectByKey(Of tUzivatel)(GetOid(uloha.Vytvoril))
        ' An empty note is not copied, so a folded project case keeps its existing note.
        If uloha.Poznamka IsNot Nothing Then
            proj.Poznamka = uloha.Poznamka
        End If
        proj.Priorita = uloha.Priorita
        proj.Zariadenie = euow.GetObjectByKey(Of tZariadenie)(GetOid(uloha.Produkt))
        NaplnLog(uloha, proj)
        Dim sortov As New SortingCollection
        sortov.Add(New SortProperty("DatumZmeny", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' Sorting the source collection ascending by change time makes the index order below
        ' chronological, which the previous-entry logic depends on.
        uloha.Historia.Sorting = sortov

        For cislotab As Integer = 0 To uloha.Historia.Count - 1
            Dim Aktivita As BelreZo.ObneDor.VTZ.Aktivita = uloha.Historia(cislotab)
            Dim Zada As tUloha
            ' History rows keep their activity Oids, so re-running the import updates them instead
            ' of duplicating them.
            Zada = euow.GetObjectByKey(Of tUloha)(GetOid(Aktivita))
            If Zada Is Nothing Then
                Zada = New tUloha(proj.Session)
                Zada.Oid = Aktivita.Oid
            End If

            Zada.Dokoncene = True
            If cislotab = 0 Then
                ' If the task was created after its first change, the first row is back-dated to
                ' one hour before that change so that it never appears to precede its own
                ' creation. For example, created at 10:00 with a first change at 09:30 gives
                ' 08:30.
                If uloha.DatumVytvorenia > Aktivita.DatumZmeny Then
                    ' A default change date is skipped, because subtracting an hour from the
                    ' minimum date value would throw.
                    If Aktivita.DatumZmeny <> Nothing Then
                        Zada.DatumVytvorenia = Aktivita.DatumZmeny.AddHours(-1)
                    End If
                Else
                    Zada.DatumVytvorenia = uloha.DatumVytvorenia
                End If
                ' The first history entry is a plain activity with no assigner, responsible person
                ' or deadlines.
                Zada.Uloha = False
                Zada.Zadal = Nothing
                Zada.Zodpovedny = Nothing
                Zada.Termin = Nothing
                Zada.TerminDo = Nothing
            Else
                Zada.Uloha = True
                ' The assignment data for entry i comes from entry i minus 1, whose plan described
                ' what entry i then carried out.
                Dim UlohaZadanie As BelreZo.ObneDor.VTZ.Aktivita = uloha.Historia(cislotab - 1)
                NaplnZadanieUlohy(uloha, proj, UlohaZadanie, Zada)

            End If
            Zada.Datum = Aktivita.DatumZmeny
            Zada.DatumDo = Aktivita.DatumZmenyDo
            Zada.Aktivita = euow.GetObjectByKey(Of tTypAktivity)(GetOid(Aktivita.Uskutocnene))
            Zada.PopisAktivity = Aktivita.Komentar
            Zada.Vykonal = euow.GetObjectByKey(Of tUzivatel)(GetOid(Aktivita.Zmenil))
            Zada.Trvanie = Aktivita.Trvanie
            Zada.Cesta = Aktivita.Cesta
            Zada.Precitane = Aktivita.Precitane
            ' Every history row is tied to the case and to the task's establishment and
            ' organization.
            NaplnPriradenieUlohy(uloha, proj, Zada)
            If cislotab = uloha.Historia.Count - 1 Then
                'posledna aktualizujeme
                If Aktivita.Dokoncene = False Then
                    ' An unfinished last entry still has a pending plan, so a new open task
                    ' without a source Oid is created from it.
                    Dim taktivita As New tUloha(proj.Session)
                    taktivita.Uloha = True
                    NaplnZadanieUlohy(uloha, proj, Aktivita, taktivita)
                    NaplnPriradenieUlohy(uloha, proj, taktivita)
                End If

            End If
        Next

        ' The case and all history rows created in its session are written in one commit.
        proj.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Ties a task row to its case and copies the establishment and organization of the source
    ''' task.
    ''' </summary>
    Private Sub NaplnPriradenieUlohy(uloha As BelreZo.ObneDor.VTZ.Uloha, proj As tPripad, tup As tUloha)
        tup.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(uloha.Prevadzka))
        tup.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(uloha.Organizacia))
        tup.Pripad = proj
    End Sub

    ''' <summary>
    ''' Fills the assignment part of a task row from an activity's plan: description, planned type,
    ''' the user who made the change as assigner, the responsible user and the deadline. Audit
    ''' fields also come from that activity.
    ''' </summary>
    Private Sub NaplnZadanieUlohy(uloha As BelreZo.ObneDor.VTZ.Uloha, proj As tPripad, aktivita As BelreZo.ObneDor.VTZ.Aktivita, tup As tUloha)
        tup.DatumVytvorenia = aktivita.DatumZmeny
        tup.Zadanie = aktivita.PopisPlanAktivity
        tup.Zadal = euow.GetObjectByKey(Of tUzivatel)(GetOid(aktivita.Zmenil))
        tup.PlanAktivita = euow.GetObjectByKey(Of tTypAktivity)(GetOid(aktivita.PlanAktivita))
        tup.Zodpovedny = euow.GetObjectByKey(Of tUzivatel)(GetOid(aktivita.Zodpovedny))
        tup.Termin = aktivita.TerminDokoncenia
        NaplnLog(aktivita, tup)
    End Sub

    ''' <summary>
    ''' Copies every source address of a contact and reuses a target address with the same Oid. The
    ''' owner reference is chosen by the exact runtime type of oi, so a subtype of the three contact
    ''' types gets no owner. Both parameters are late-bound.
    ''' </summary>
    Private Sub PridajAdresy(oo As Object, oi As Object)
        For Each z As BelreZo.ObneDor.VTZ.Adresa In oo.Adresy
            Dim ai As tAdresa = euow.GetObjectByKey(Of tAdresa)(z.Oid)
            If ai Is Nothing Then
                ai = New tAdresa(euow)
            End If
            ai.Oid = z.Oid
            If oi.GetType Is GetType(tOrganizacia) Then
                ai.Organizacia = oi
            ElseIf oi.GetType Is GetType(tPrevadzka) Then
                ai.Prevadzka = oi
            ElseIf oi.GetType Is GetType(tOsoba) Then
                ai.Osoba = oi
            End If
            ai.Popis = z.Popis
            ai.Ulica = z.Ulica
            ai.PSC = z.PSC
            ai.Mesto = z.Mesto
            ai.Okres = z.Okres
            ai.Kraj = z.Kraj
            NaplnLog(z, ai)

            ' The postal address is marked by matching Oids. Only the address whose Oid equals the
            ' source postal address is assigned.
            If oo.PostovaAdresa IsNot Nothing Then
                If oo.PostovaAdresa.Oid = z.Oid Then
                    oi.PostovaAdresa = ai
                End If
            End If
            ' Persons have no billing address, so the billing check is skipped for them.
            If Not oi.GetType Is GetType(tOsoba) Then
                If oo.FakturacnaAdresa IsNot Nothing Then
                    If oo.FakturacnaAdresa.Oid = z.Oid Then
                        oi.FakturacnaAdresa = ai
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies every communication number of a contact, reusing target rows by Oid. The phone,
    ''' mobile, fax and mail slots are each assigned by matching the number's Oid, so one number can
    ''' fill several slots.
    ''' </summary>
    Private Sub PridajCisla(oo As Object, oi As Object)
        For Each z As BelreZo.ObneDor.VTZ.KomunikacneCislo In oo.KomunikacnyZoznam
            Dim ki As tKomunikacneCislo = euow.GetObjectByKey(Of tKomunikacneCislo)(z.Oid)
            If ki Is Nothing Then
                ki = New tKomunikacneCislo(euow)
            End If
            ki.Oid = z.Oid
            If oi.GetType Is GetType(tOrganizacia) Then
                ki.Organizacia = oi
            ElseIf oi.GetType Is GetType(tPrevadzka) Then
                ki.Prevadzka = oi
            ElseIf oi.GetType Is GetType(tOsoba) Then
                ki.Osoba = oi
            End If
            ki.Popis = z.Popis
            ki.Cislo = z.Cislo
            ki.CisloNormal = z.CisloNormal
            ' The number type is resolved by TypID first, which matches types that the TypCisla
            ' branch of NaplnData skipped because their TypID already existed under another Oid.
            ki.TypCisla = GetTypCisla(z)

            NaplnLog(z, ki)
            If oo.Telefon IsNot Nothing Then
                If oo.Telefon.Oid = z.Oid Then
                    oi.Telefon = ki
                End If
            End If

            If oo.Mobil IsNot Nothing Then
                If oo.Mobil.Oid = z.Oid Then
                    oi.Mobil = ki
                End If
            End If

            If oo.Fax IsNot Nothing Then
                If oo.Fax.Oid = z.Oid Then
                    oi.Fax = ki
                End If
            End If

            If oo.Mail IsNot Nothing Then
                If oo.Mail.Oid = z.Oid Then
                    oi.Mail = ki
                End If
            End If

        Next

    End Sub
    ''' <summary>
    ''' Prefers the target type with the same TypID and falls back to the one with the same Oid. The
    ''' source number must have a type, because its TypID is read before any fallback.
    ''' </summary>
    Private Function GetTypCisla(aa As BelreZo.ObneDor.VTZ.KomunikacneCislo) As tTypCisla
        Dim vysl As tTypCisla = euow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", aa.TypCisla.TypID))
        If vysl Is Nothing Then
            vysl = euow.GetObjectByKey(Of tTypCisla)(GetOid(aa.TypCisla))
        End If
        Return vysl
    End Function
    ''' <summary>
    ''' Returns the Oid of any object through late binding, or the empty Guid for Nothing, because
    ''' assigning Nothing to a Guid yields its default. Callers pass the result straight to
    ''' GetObjectByKey.
    ''' </summary>
    Private Function GetOid(ciselnik) As Guid
        Dim oo As Guid
        If ciselnik Is Nothing Then
            oo = Nothing
        Else
            oo = ciselnik.Oid
        End If
        Return oo
    End Function

    ''' <summary>
    ''' Copies attachments by first listing only their Oids through a view, then loading each full
    ''' record in a source unit of work that is replaced every 1000 records to limit how many loaded
    ''' records stay cached. Each new attachment is committed on its own in a separate target unit
    ''' of work. Attachments already present in the target are left unchanged, and records that fail
    ''' to load are skipped.
    ''' </summary>
    Private Sub ImportPriloh()
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Inicializujem_tabuľku_0, GetType(tPriloha).Name), 0, 1)
        Dim access As Priloha
        Dim uowZdroj As ObneDor.Fw.Data.UnitOfWorkSun = GetUowZdroj()
        Dim uowCiel As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(oAplikaciaData)
        ' The view fetches only the key column, so the large attachment data is read one record at
        ' a time in the loop below.
        Dim xpv As New XPView(uowZdroj, GetType(Priloha))
        xpv.Properties.AddRange(New ViewProperty() {New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True)})

        Dim pocetAll As Integer = xpv.Count
        Dim pocet As Integer = 0
        Dim pocetIter As Integer = 0
        Dim pocetVlozenych As Integer = 0
        Dim pocetExistujucich As Integer = 0

        Dim uowTarget As ObneDor.Fw.Data.UnitOfWorkSun = GetUowZdroj()
        RaiseEvent ZmenaPreLog($"{My.Resources.Resources.Prílohy}", -1, pocetAll)
        For Each rr As ViewRecord In xpv
            ' After 1000 loaded records the source unit of work is disposed and replaced,
            ' releasing the records cached so far.
            If pocetIter = 1000 Then
                uowTarget.Dispose()
                uowTarget = Nothing
                uowTarget = GetUowZdroj()

                pocetIter = 0
            End If
            Try
                ' A record that cannot be loaded is skipped without a progress event; the counters
                ' are not advanced for it.
                access = uowTarget.GetObjectByKey(Of Priloha)(rr.Item("Oid"))
            Catch ex As Exception
                Continue For
            End Try

            Dim ekas As tPriloha
            ' Attachments are matched by Oid, so a second run adds only the ones that are missing.
            ekas = uowCiel.GetObjectByKey(Of tPriloha)(access.Oid)
            If ekas Is Nothing Then
                ekas = New tPriloha(uowCiel)
                ekas.Data = access.Data
                ekas.DatumPridania = access.DatumPridania
                ekas.DatumUlozenia = access.DatumUlozenia
                ekas.VolnyDokument = access.Dokument
                ' NaplnLog resolves owners through UzivatelCollection, which ImportTabulky
                ' creates. This loop therefore relies on at least one table import having run
                ' first.
                NaplnLog(access, ekas)
                ekas.NazovSuboru = access.NazovSuboru
                ekas.Oid = access.Oid
                ekas.Popis = access.Popis
                ekas.PovodnaCesta = access.PovodnaCesta
                ekas.Pripona = access.Pripona
                ekas.Velkost = access.Velkost
                ekas.HashCode = access.HashCode


                If Not access.HistoriaUlohy Is Nothing Then
                    ' Links go to rows created by earlier steps with the same Oids. Task history
                    ' entries map to task rows, and projects and tasks both map to cases.
                    ekas.Uloha = uowCiel.GetObjectByKey(Of tUloha)(access.HistoriaUlohy.Oid)
                End If
                If Not access.Kontakt Is Nothing Then
                    ekas.Organizacia = uowCiel.GetObjectByKey(Of tOrganizacia)(access.Kontakt.Oid)
                End If
                If Not access.Osoba Is Nothing Then
                    ekas.Osoba = uowCiel.GetObjectByKey(Of tOsoba)(access.Osoba.Oid)
                End If

                If Not access.Posta Is Nothing Then
                    ekas.Posta = uowCiel.GetObjectByKey(Of tPosta)(access.Posta.Oid)
                End If
                If Not access.Prevadzka Is Nothing Then
                    ekas.Prevadzka = uowCiel.GetObjectByKey(Of tPrevadzka)(access.Prevadzka.Oid)
                End If
                If Not access.Produkt Is Nothing Then
                    ekas.Zariadenie = uowCiel.GetObjectByKey(Of tZariadenie)(access.Produkt.Oid)
                End If

                If Not access.Projekt Is Nothing Then
                    ekas.Pripad = uowCiel.GetObjectByKey(Of tPripad)(access.Projekt.Oid)
                End If

                ' When both a project and a task are set, the task's case is assigned last and
                ' replaces the project's case.
                If Not access.Uloha Is Nothing Then
                    ekas.Pripad = uowCiel.GetObjectByKey(Of tPripad)(access.Uloha.Oid)
                End If

                Try
                    ' A failed commit drops the pending changes, so the broken attachment is not
                    ' carried into the next record's commit.
                    uowCiel.CommitChanges()
                Catch exx As Exception
                    uowCiel.DropChanges()
                    ekas = Nothing
                End Try
                pocetVlozenych += 1

            Else
                pocetExistujucich += 1
            End If
            ' Reports the index before it is incremented, so the first event shows 0 of the total
            ' together with the formatted size.
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Import_príloh_0_1_Veľkosť_2, pocet, pocetAll, access.VelkostFormat), pocet, pocetAll)
            pocetIter += 1
            pocet += 1

        Next

    End Sub

    ''' <summary>
    ''' Copies the creation and change dates and logins onto the target. The creator login is looked
    ''' up in the shared user collection, and the first user found becomes the record owner; when no
    ''' user matches, the owner is left unchanged. The NotSetLogVytvorenie flag is then set on the
    ''' target.
    ''' </summary>
    Private Sub NaplnLog(zdroj As BelreZo.ObneDor.XPObjectObneDor, ciel As ObneDor.Fw.Data.XPObjectObneDor)
        ciel.LogDatumVytvorenia = zdroj.LogDatumVytvorenia
        ciel.LogDatumZmeny = zdroj.LogDatumZmeny
        ciel.LogVytvorilLogin = zdroj.LogVytvorilLogin
        ' Re-filtering the shared collection on every call makes each lookup query users committed
        ' in euow so far, including users added as performers.
        UzivatelCollection.Criteria = CriteriaOperator.Parse("LoginMeno=?", ciel.LogVytvorilLogin)
        If UzivatelCollection.Count > 0 Then
            Uzivatel1 = UzivatelCollection(0)
            ciel.VlastnikZaznamu = Uzivatel1.Oid
        End If
        ciel.LogZmenilLogin = zdroj.LogZmenilLogin
        ciel.NotSetLogVytvorenie = True
    End Sub
    ''' <summary>
    ''' Shared by NaplnLog across all tables; ImportTabulky replaces it at the start of each table.
    ''' </summary>
    Dim UzivatelCollection As ObneDor.Fw.Data.XPCollectionSun
    Dim Uzivatel1 As ObneDor.Fw.Data.tUzivatel
    ''' <summary>
    ''' Returns a fresh source unit of work on CrmDataLayer for each call, so the attachment and
    ''' image loops can dispose and replace theirs independently of crmuow.
    ''' </summary>
    Private Function GetUowZdroj() As ObneDor.Fw.Data.UnitOfWorkSun
        Dim vyst As New ObneDor.Fw.Data.UnitOfWorkSun(CrmDataLayer)
        Return vyst
    End Function

    ''' <summary>
    ''' Copies images with the same pattern as ImportPriloh: the key-only view, the source unit of
    ''' work renewed every 1000 records, a commit per new image with changes dropped on failure, and
    ''' existing images left alone. Images link only to devices.
    ''' </summary>
    Private Sub ImportObrazkov()
        RaiseEvent ZmenaPreLog($"Inicializujem tabuľku {GetType(tObrazok).Name}", 0, 1)

        Dim access As Obrazok
        Dim uowZdroj As ObneDor.Fw.Data.UnitOfWorkSun = GetUowZdroj()
        Dim uowCiel As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(oAplikaciaData)
        Dim xpv As New XPView(uowZdroj, GetType(Obrazok))
        xpv.Properties.AddRange(New ViewProperty() {New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True)})

        Dim pocetAll As Integer = xpv.Count
        Dim pocet As Integer = 0
        Dim pocetIter As Integer = 0
        Dim pocetVlozenych As Integer = 0
        Dim pocetExistujucich As Integer = 0

        Dim uowTarget As ObneDor.Fw.Data.UnitOfWorkSun = GetUowZdroj()
        RaiseEvent ZmenaPreLog($"{My.Resources.Resources.Obrázky}", -1, pocetAll)
        For Each rr As ViewRecord In xpv
            ' The source unit of work is renewed every 1000 records, as in the attachment loop.
            If pocetIter = 1000 Then
                uowTarget.Dispose()
                uowTarget = Nothing
                uowTarget = GetUowZdroj()

                pocetIter = 0
            End If
            Try
                ' An image that cannot be loaded is skipped, and the counters are not advanced for
                ' it.
                access = uowTarget.GetObjectByKey(Of Obrazok)(rr.Item("Oid"))
            Catch ex As Exception
                Continue For
            End Try

            Dim ekas As tObrazok
            ' Images already present under the same Oid are counted as existing and not updated.
            ekas = uowCiel.GetObjectByKey(Of tObrazok)(access.Oid)
            If ekas Is Nothing Then
                ekas = New tObrazok(uowCiel)
                ekas.Data = access.Data
                ekas.DatumPridania = access.DatumPridania
                ekas.DatumUlozenia = access.DatumUlozenia
                NaplnLog(access, ekas)
                ekas.NazovSuboru = access.NazovSuboru
                ekas.Oid = access.Oid
                ekas.Popis = access.Popis
                ekas.PovodnaCesta = access.PovodnaCesta
                ekas.Pripona = access.Pripona
                ekas.Velkost = access.Velkost
                ekas.HashCode = access.HashCode

                ' Each device reference is resolved by Oid in the target, relying on the device
                ' tables imported earlier by Import.
                If Not access.ZariadenieDraha Is Nothing Then
                    ekas.ZariadenieDraha = uowCiel.GetObjectByKey(Of tVtzZariadenieDraha)(access.ZariadenieDraha.Oid)
                End If

                If Not access.ZariadenieElektricke Is Nothing Then
                    ekas.ZariadenieElektricke = uowCiel.GetObjectByKey(Of tVtzZariadenieElektricke)(access.ZariadenieElektricke.Oid)
                End If

                If Not access.ZariadenieNezaradene Is Nothing Then
                    ekas.ZariadenieNezaradene = uowCiel.GetObjectByKey(Of tVtzZariadenieNezaradene)(access.ZariadenieNezaradene.Oid)
                End If

                If Not access.ZariadeniePHP Is Nothing Then
                    ekas.ZariadeniePHP = uowCiel.GetObjectByKey(Of tVtzZariadeniePHP)(access.ZariadeniePHP.Oid)
                End If
                If Not access.ZariadeniePlynove Is Nothing Then
                    ekas.ZariadeniePlynove = uowCiel.GetObjectByKey(Of tVtzZariadeniePlynove)(access.ZariadeniePlynove.Oid)
                End If

                If Not access.ZariadenieTlakove Is Nothing Then
                    ekas.ZariadenieTlakove = uowCiel.GetObjectByKey(Of tVtzZariadenieTlakove)(access.ZariadenieTlakove.Oid)
                End If

                If Not access.ZariadenieZdvihacie Is Nothing Then
                    ekas.ZariadenieZdvihacie = uowCiel.GetObjectByKey(Of tVtzZariadenieZdvihacie)(access.ZariadenieZdvihacie.Oid)
                End If

                Try
                    ' A failed commit drops the pending image so it does not block the commits of
                    ' later images.
                    uowCiel.CommitChanges()
                Catch exx As Exception
                    uowCiel.DropChanges()
                    ekas = Nothing
                End Try
                pocetVlozenych += 1

            Else
                pocetExistujucich += 1
            End If
            ' The progress text reuses the attachment message format, reporting the index before
            ' the increment and the image's formatted size.
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Resources.Import_príloh_0_1_Veľkosť_2, pocet, pocetAll, access.VelkostFormat), pocet, pocetAll)
            pocetIter += 1
            pocet += 1

        Next

    End Sub

End Class
End Namespace
