' Copies CRM data from the source XPO data layer named in Data.cfg into the EcoSun unit of work,
' table by table, and keeps each record's Oid so that a rerun finds the rows it has already
' copied. Import runs a fixed sequence in which lookup tables come before the entities that
' reference them. ImportTabulky walks one source class, skips or updates rows that already exist,
' and passes each record to NaplnData, which dispatches on the target type to field copying or to
' a per-entity Import method. Those methods resolve references by Oid against euow, so a reference
' is found only if its table was imported earlier, and all of them use NaplnLog for audit fields
' and record owner. Marker files switch to partial runs, attachments are copied last through
' separate units of work, and progress is reported through ZmenaPreLog.
Imports CalvoBex.ObneDor.CRM
Imports CalvoBex
Imports DevExpress.Xpo
Imports System.Web
Imports ObneDor.Fw.Base
Imports System.Net.Mail
Imports ObneDor.Fw.Win

Public Class ImportCRM
    ''' <summary>
    ''' Source unit of work on CrmDataLayer. ImportTabulky, AktualizujVynos, the task lookups in
    ''' ImportUloha and importVeziebUlohaAktivita all read through it, while ImportPriloh opens its
    ''' own source sessions through GetUowZdroj.
    ''' </summary>
    Private crmuow As CalvoBex.UnitOfWorkSun
    ''' <summary>
    ''' Target unit of work, shared by every write in the import except ImportPriloh. Most methods
    ''' call CommitChanges on it after each record, so a change left pending (such as the undeletion
    ''' in ImportTabulky) is persisted by whichever commit runs next.
    ''' </summary>
    Private euow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Stays Nothing when Data.cfg is absent. crmuow and every session returned by GetUowZdroj are
    ''' built on this one layer.
    ''' </summary>
    Private CrmDataLayer As DevExpress.Xpo.IDataLayer
    Private oAplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Starts as False. When it is True, Import also copies StavUlohy into tStavPripadu, and
    ''' NaplnData may fold a project's only task into the project's case.
    ''' </summary>
    Private ObneDorDat As Boolean = False
    ''' <summary>
    ''' Working state for NaplnLog: a collection of target users that is re-filtered by login for
    ''' each record, and the last user it matched.
    ''' </summary>
    Private UzivatelCollection As ObneDor.Fw.Data.XPCollectionSun
    Private Uzivatel1 As ObneDor.Fw.Data.tUzivatel

    ''' <summary>
    ''' As raised here, Pozicia -1 with a count in Pocet opens a phase, Pozicia 0 with Pocet 1 marks
    ''' an initialisation or write step, and a positive Pozicia with Pocet 0 reports the one-based
    ''' record being processed.
    ''' </summary>
    Public Event ZmenaPreLog(Text As String, Pozicia As Integer, Pocet As Integer)

    ''' <summary>
    ''' The data layer is set up before either unit of work is created, because crmuow is bound to
    ''' CrmDataLayer when it is constructed and is not rebound later.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaData
        ' The path is built from the folder of the executing assembly, not from the current
        ' directory. An assembly loaded from folder X is looked up as X\Data.cfg, whatever folder
        ' the process was started in.
        Dim DBFile = String.Format("{0}\Data.cfg", IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location))
        If My.Computer.FileSystem.FileExists(DBFile) Then
            CrmDataLayer = CalvoBex.GlobalData.Data.SetDefaultDataLayerFromDataCfg(DBFile, 1)
        End If

        ' The target unit of work is built from the application data, and its WriteLog switch is
        ' toggled around each import run.
        euow = New UnitOfWorkEcoSun(oAplikaciaData)
        crmuow = New CalvoBex.UnitOfWorkSun(CrmDataLayer)
    End Sub

    Public Sub ImportPrilohy()
        Dim bGenerovatID = True
        ' WriteLog stays False only while the attachments are copied. It is set back to True once
        ' ImportPriloh returns.
        euow.WriteLog = False
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Inicializácia), -1, 1)
        ImportPriloh()
        euow.WriteLog = True
    End Sub
    ''' <summary>
    ''' Repair run. Organisations and meetings are re-imported with Update on. ImportOrganizacia and
    ''' ImportSchodzka see OpravaBelrelin.dat and change only their narrow fields.
    ''' </summary>
    Public Sub OpravaBelrelin()
        Dim bGenerovatID = True
        euow.WriteLog = False
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Inicializácia), -1, 1)
        ' Passing True as the third argument makes ImportTabulky send rows that already exist back
        ' through NaplnData. That is how the marker branches in ImportOrganizacia and
        ' ImportSchodzka reach existing organisations and meetings.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Organizacia), GetType(tOrganizacia), bGenerovatID)
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Schodzka), GetType(tUloha), bGenerovatID)
        euow.WriteLog = True
    End Sub
    Public Sub Import()
        ' Marker files in CestaZdrojaDLL switch to a partial run and skip the full import.
        ' ImportPriloh.dat copies only attachments. OpravaBelrelin.dat re-runs organisations and
        ' meetings, and the same marker makes ImportOrganizacia and ImportSchodzka apply only
        ' their narrow fixes.
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(oAplikaciaData.SpolocneAppData.CestaZdrojaDLL, "ImportPriloh.dat")) Then
            ' ImportPriloh.dat is checked first, so if both marker files are present only the
            ' attachment copy runs.
            ImportPrilohy()
            Exit Sub
        End If
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(oAplikaciaData.SpolocneAppData.CestaZdrojaDLL, "OpravaBelrelin.dat")) Then
            OpravaBelrelin()
            Exit Sub
        End If
        Dim bGenerovatID = True
        ' Writing to the log is off for the whole full run and is switched back on only after the
        ' last step, ImportPriloh, has finished.
        euow.WriteLog = False

        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Inicializácia), -1, 1)
        ' Users are imported first. Nearly every later step resolves creator, owner or responsible
        ' user by Oid in tUzivatel, and NaplnLog matches creator logins against LoginMeno, so
        ' users must already exist in the target.
        ImportTabulky(GetType(CalvoBex.ObneDor.System.Uzivatel), GetType(ObneDor.Fw.Data.tUzivatel))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.DolezitostKontaktu), GetType(tDolezitostKontaktu))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaKontaktu1), GetType(tKategoriaKontaktu1))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaKontaktu2), GetType(tKategoriaKontaktu2))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaKontaktu3), GetType(tKategoriaKontaktu3))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.OrganizacnaJednotka), GetType(tOrganizacnaJednotka))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.TypOrganizacie), GetType(tTypOrganizacie))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.SkupinaPartnerov), GetType(tSkupinaPartnerov))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.TypCisla), GetType(tTypCisla))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.ZdrojKontaktu), GetType(tZdrojKontaktu))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavKontaktu), GetType(tStavKontaktu))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.DolezitostOsoby), GetType(tDolezitostOsoby))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaOsoby1), GetType(tKategoriaOsoby1))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaOsoby2), GetType(tKategoriaOsoby2))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaOsoby3), GetType(tKategoriaOsoby3))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.ZdrojOsoby), GetType(tZdrojOsoby))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavOsoby), GetType(tStavOsoby))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Zaradenie), GetType(tZaradenieOsoby))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Titul), GetType(tTitul))

        ' Tables that get the third argument True are updated when the target row already exists.
        ' Lookup tables without it are only inserted, and rows that already exist are left as they
        ' are.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Organizacia), GetType(tOrganizacia), bGenerovatID)
        ' Branches follow organisations and persons follow both, because ImportPrevadzka and
        ' ImportOsoba look up their parent organisation and branch by Oid in the target.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Prevadzka), GetType(tPrevadzka), bGenerovatID)
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Osoba), GetType(tOsoba), bGenerovatID)


        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Forma), GetType(tFormaZariadenia))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.DovodVyradenia), GetType(tDovodVyradenia))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavZariadenia), GetType(tStavZariadenia))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Umiestnenie), GetType(tUmiestnenie))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.ProduktKarta), GetType(tKategoriaZariadenia))

        ' Devices come after their forms, states, locations and product cards, and before
        ' projects, because ImportProjekt resolves tZariadenie from the project's product.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Zariadenie), GetType(tZariadenie), bGenerovatID)

        'Frekventovaná údržba
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaProjektu), GetType(tKategoriaPripadu))
        ' Subcategories need the project categories written by the previous step, because
        ' NaplnData resolves each subcategory's parent in tKategoriaPripadu.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.PodKategoriaProjektu), GetType(tPodKategoriaPripadu))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavProjektu), GetType(tStavPripadu))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavUctovny), GetType(tStavUctovny))
        ' Projects become tPripad rows before tasks are imported, so a task's Projekt reference
        ' can be resolved to its case.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Projekt), GetType(tPripad), bGenerovatID)


        'Ticket
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaUlohy), GetType(tKategoriaPripadu))

        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.TypAktivity), GetType(tTypAktivity))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaAktivity), GetType(tKategoriaAktivity))
        ' Task states are written to tStavUlohy, which ImportUloha uses for the Stav of a task
        ' kept as tUloha.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavUlohy), GetType(tStavUlohy))

        If ObneDorDat Then
            ' The second pass over StavUlohy goes through the tStavPripadu branch of NaplnData. As
            ' with any tStavPripadu import, ImportTabulky first empties that table with
            ' DeleteTable.
            ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavUlohy), GetType(tStavPripadu))
        End If
        ' In Welnedor mode a task stays a tUloha. Otherwise it becomes a case (tPripad), and its
        ' history is expanded into steps.
        If oAplikaciaData.SpolocneAppData.Welnedor Then
            ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Uloha), GetType(tUloha), bGenerovatID)
        Else
            ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Uloha), GetType(tPripad), bGenerovatID)
        End If
        ' Meetings and activities are imported after tasks. In the non-Welnedor mode the activity
        ' import relies on the tUloha rows that the task import already wrote for each task's
        ' history.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Schodzka), GetType(tUloha), bGenerovatID)
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Aktivita), GetType(tUloha), bGenerovatID)
        If oAplikaciaData.SpolocneAppData.Welnedor Then
            ' Linking activities to their parent task needs both tasks and activities to be in the
            ' target already, so it runs only after both imports.
            importVeziebUlohaAktivita()
        End If


        'Hromadný mail
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaMailingu), GetType(tKategoriaMailingu))
        ' A mailing is written before its list entries, because each MailZoznam entry resolves its
        ' tMailing by Oid. Its MailKontakt refers to numbers that PridajCisla created during the
        ' contact imports.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Mailing), GetType(tMailing), bGenerovatID)
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.MailZoznam), GetType(tMailZoznam), bGenerovatID)

        ' Distribution lists are not copied in Dorlerix mode.
        If Not oAplikaciaData.SpolocneAppData.Dorlerix Then
            ImportTabulky(GetType(CalvoBex.ObneDor.CRM.DistribucnyZoznam), GetType(tDistribucnyZoznam), bGenerovatID)
            ImportTabulky(GetType(CalvoBex.ObneDor.CRM.DistribucnyZoznamMail), GetType(tDistribucnyZoznamMail), bGenerovatID)
        End If
        ' Attachment categories and forms are copied here because ImportPriloh resolves them by
        ' Oid. It runs last, so every entity an attachment can point to already exists.
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.KategoriaPrilohy), GetType(ObneDor.Fw.Data.tKategoriaPrilohy))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.FormaPrilohy), GetType(ObneDor.Fw.Data.tFormaPrilohy))
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.PostMailing), GetType(tPostMailing), bGenerovatID)
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.PostAdresat), GetType(tPostAdresat), bGenerovatID)
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.StavPosty), GetType(tStavPosty), bGenerovatID)
        ImportTabulky(GetType(CalvoBex.ObneDor.CRM.Posta), GetType(tPosta), bGenerovatID)
        ImportPriloh()
        euow.WriteLog = True
    End Sub


    Private Sub ImportTabulky(TabulkaZdroj As Type, TabulkaCiel As Type, Optional Update As Boolean = False)
        ' Each call handles one source class. The whole source collection is loaded once and
        ' walked by index, and per-record progress uses the source count as its total.
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Inicializujem_tabuľku_0, TabulkaCiel.Name), 0, 1)
        Dim xCollZdroj = New DevExpress.Xpo.XPCollection(crmuow, TabulkaZdroj)
        Dim iPocetImport = xCollZdroj.Count
        If TabulkaCiel Is GetType(tOrganizacia) Or TabulkaCiel Is GetType(tOsoba) Or TabulkaCiel Is GetType(tPripad) Or TabulkaCiel Is GetType(tUloha) Then
        End If
        ' For these two targets the table is emptied before copying. Deleted rows can still be
        ' returned by the key lookup below, and they are brought back through the IsDeleted check.
        If TabulkaCiel Is GetType(tStavPripadu) Or TabulkaCiel Is GetType(tTypAktivity) Then
            DeleteTable(TabulkaCiel)
        End If
        ' The user collection that NaplnLog filters is rebuilt on euow at the start of every
        ' table.
        UzivatelCollection = New ObneDor.Fw.Data.XPCollectionSun(euow, GetType(Fw.Data.tUzivatel), True)
        RaiseEvent ZmenaPreLog(String.Format("{0}", TabulkaCiel.Name), -1, iPocetImport)

        For iIndexImport As Integer = 0 To iPocetImport - 1
            Dim zdroj = xCollZdroj.Object(iIndexImport)
            ' Source and target share the Oid key, so this lookup decides whether the record is
            ' inserted, updated or left alone. A rerun therefore does not insert the same Oid
            ' twice.
            Dim ciel = euow.GetObjectByKey(TabulkaCiel, zdroj.Oid)
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Importujem_0_záznamov_z_tabuľk, iPocetImport, TabulkaZdroj.Name, TabulkaCiel.Name), iIndexImport + 1, 0)

            If ciel Is Nothing Then
                NaplnData(TabulkaZdroj, TabulkaCiel, zdroj)
                ' Each new record is committed on its own. A failing record therefore raises out
                ' of the loop with the earlier records already saved.
                euow.CommitChanges()
            Else
                ' Existing rows are overwritten only for tables imported with Update True. For
                ' every other table an existing row is kept, apart from being undeleted.
                If Update Then
                    NaplnData(TabulkaZdroj, TabulkaCiel, zdroj, ciel)
                    euow.CommitChanges()
                End If
                ' A target row that exists but is marked deleted is restored by clearing GCRecord.
                ' The change stays pending in euow until the next CommitChanges.
                If CType(ciel, ObneDor.Fw.Data.XPObjectObneDor).IsDeleted Then
                    CType(ciel, DevExpress.Xpo.XPBaseObject).SetMemberValue("GCRecord", Nothing)
                End If
            End If
        Next
    End Sub
    Private Sub AktualizujVynos()
        ' Copies revenue and cost fields from every source project onto the tPripad with the same
        ' Oid. Projects with no matching case are skipped, but still count toward progress.
        Dim xCollZdroj = New DevExpress.Xpo.XPCollection(Of CalvoBex.ObneDor.CRM.Projekt)(crmuow)
        Dim iPocetZdroja = xCollZdroj.Count
        ' The whole pass runs twice. The second pass builds a fresh project collection on crmuow,
        ' and each pass ends with one CommitChanges.
        For iPocetZdroj = 1 To 2
            If iPocetZdroj = 2 Then
                xCollZdroj = New DevExpress.Xpo.XPCollection(Of CalvoBex.ObneDor.CRM.Projekt)(crmuow)
            End If

            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Inicializácia), -1, 1)
            iPocetZdroja = xCollZdroj.Count
            RaiseEvent ZmenaPreLog(String.Format("{0}", My.Resources.EcoSunDataRes.Projekt), -1, iPocetZdroja)

            For iIndexImport As Integer = 0 To iPocetZdroja - 1
                Dim zdroj = xCollZdroj.Object(iIndexImport)
                Dim ciel = euow.GetObjectByKey(Of tPripad)(zdroj.Oid)
                If ciel Is Nothing Then
                Else
                    ciel.Vynosy = zdroj.Vynosy
                    ciel.Vynosy2 = zdroj.Vynosy2
                    ciel.Vynosy3 = zdroj.Vynosy3
                    ciel.Vynosy4 = zdroj.Vynosy4
                    ciel.Vynosy5 = zdroj.Vynosy5

                    ciel.Naklady = zdroj.Naklady
                    ciel.Naklady2 = zdroj.Naklady2
                    ciel.Naklady3 = zdroj.Naklady3
                    ciel.Naklady4 = zdroj.Naklady4
                End If
                RaiseEvent ZmenaPreLog(String.Format(My.Resources.Aktualizujem_0_záznamov_z_tabu, iPocetZdroja, "Projekt", "tProjekt"), iIndexImport + 1, 0)
            Next
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Zapisujem_zmeny_do_tProjekt), 0, 1)
            ' In this method all field changes of a pass are written by a single commit, not one
            ' commit per record as in ImportTabulky.
            euow.CommitChanges()
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.EcoSunDataRes.Koniec), 0, 0)
        Next
    End Sub
    ''' <summary>
    ''' Marks every row of the given target table as deleted through euow and commits. ImportTabulky
    ''' relies on the IsDeleted check to bring back rows whose Oid comes in again.
    ''' </summary>
    Private Sub DeleteTable(Tabulka As Type)
        Dim xCollZdroj = New ObneDor.Fw.Data.XPCollectionSun(euow, Tabulka)
        euow.Delete(xCollZdroj)
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Dispatches on the target type, and also on the source type where one target table receives
    ''' several source classes. Lookup branches always create a new object. Only the entity branches
    ''' use c, the existing target passed in when Update is on, and otherwise create one. A target
    ''' type with no branch is silently ignored.
    ''' </summary>
    Private Sub NaplnData(TabulkaZdroj As Type, TabulkaCiel As Type, o As Object, Optional c As Object = Nothing)
        'NaplnData - Naplní dáta
        If TabulkaCiel Is GetType(ObneDor.Fw.Data.tUzivatel) Then
            Dim ciel = New ObneDor.Fw.Data.tUzivatel(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.System.Uzivatel)
            ciel.Oid = zdroj.Oid
            ciel.LoginMeno = zdroj.LoginMeno
            ciel.Mail = zdroj.Mail
            ciel.Meno = zdroj.Meno
            ' The target password comes from the source's HesloB property, not from a property
            ' named Heslo.
            ciel.Heslo = zdroj.HesloB
            ciel.Neplatny = zdroj.Neplatny
            ciel.OutlookIdentifikacia = zdroj.OutlookIdentifikacia
            ciel.OutlookKalendar = zdroj.OutlookKalendar
            ciel.Priezvisko = zdroj.Priezvisko
            ciel.Telefon = zdroj.Telefon
            ciel.WebHeslo = zdroj.WebHeslo
            ciel.WebMeno = zdroj.WebMeno
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavPosty) Then
            Dim ciel = New tStavPosty(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavPosty)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tPosta) Then
            Dim ciel = New tPosta(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Posta)
            ciel.Oid = zdroj.Oid
            ciel.Datum = zdroj.Datum
            ciel.DatumAktivity = zdroj.DatumAktivity
            ciel.EvidencneCislo = zdroj.EvidencneCislo
            ciel.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(zdroj.Organizacia))
            ciel.Poznamka = zdroj.Poznamka
            ciel.Predmet = zdroj.Predmet
            ' The post direction comes from the first letter of the source type's name,
            ' case-insensitively. A type named "dosla" gives Prijatá, and a type named "odoslana"
            ' or any name not starting with D gives Odoslaná.
            ciel.TypPosty = IIf(zdroj.Typ.Nazov.ToUpper.StartsWith("D"), eTypPosty.Prijatá, eTypPosty.Odoslaná)
            ciel.Vytvoril = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(zdroj.Vytvoril))
            ciel.Zalozena = zdroj.Zalozena
            ciel.Znacka = zdroj.Znacka
            ciel.Zodpovedny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(zdroj.Zodpovedny))
            ciel.Stav = euow.GetObjectByKey(Of tStavPosty)(GetOid(zdroj.Stav))
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaMailingu) Then
            Dim ciel = New tKategoriaMailingu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaMailingu)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(ObneDor.Fw.Data.tFormaPrilohy) Then
            Dim ciel = New ObneDor.Fw.Data.tFormaPrilohy(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.FormaPrilohy)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(ObneDor.Fw.Data.tKategoriaPrilohy) Then
            Dim ciel = New ObneDor.Fw.Data.tKategoriaPrilohy(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaPrilohy)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaAktivity) Then
            Dim ciel = New tKategoriaAktivity(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaAktivity)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavUlohy) And TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.StavUlohy) Then
            'Stav ulohy sa deli na stavy ulohy (tStavUlohy) a stavy pripadu (tStavPripadu)
            Dim ciel = New tStavUlohy(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavUlohy)
            ciel.Oid = zdroj.Oid
            ciel.Stav = zdroj.Stav
            ciel.StavID = zdroj.StavID
            ciel.Pevne = zdroj.Pevne
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavPripadu) And TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.StavUlohy) Then
            Dim ciel = New tStavPripadu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavUlohy)
            ciel.Oid = zdroj.Oid
            ciel.Stav = zdroj.Stav
            ciel.StavID = zdroj.StavID
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tTypAktivity) Then
            Dim ciel = New tTypAktivity(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.TypAktivity)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov

            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavUctovny) Then
            Dim ciel = New tStavUctovny(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavUctovny)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavPripadu) Then
            Dim ciel = New tStavPripadu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavProjektu)
            ciel.Oid = zdroj.Oid
            ciel.Stav = zdroj.Stav
            ciel.StavID = zdroj.StavID
            ciel.Pevne = zdroj.Pevne
            ciel.Popis = zdroj.Popis
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavUctovny) Then
            Dim ciel = New tStavUctovny(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavUctovny)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tPodKategoriaPripadu) Then
            Dim ciel = New tPodKategoriaPripadu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.PodKategoriaProjektu)
            ' The subcategory's parent is read from the source's KategoriaAktivity property and
            ' looked up in tKategoriaPripadu. It resolves only because project categories are
            ' imported just before.
            ciel.Kategoria = euow.GetObjectByKey(Of tKategoriaPripadu)(GetOid(zdroj.KategoriaAktivity))
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaPripadu) And TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.KategoriaProjektu) Then
            Dim ciel = New tKategoriaPripadu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaProjektu)
            ' The case type of a category depends on the application's Pravnik setting.
            ' ImportProjekt applies the same rule to each project it copies.
            If oAplikaciaData.SpolocneAppData.Pravnik Then
                ciel.Typ = eTypPripadu.Projekt
            Else
                ciel.Typ = eTypPripadu.Obchod
            End If
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaPripadu) And TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.KategoriaUlohy) Then
            Dim ciel = New tKategoriaPripadu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaUlohy)
            ciel.Typ = eTypPripadu.Obchod
            ciel.Oid = zdroj.Oid
            ' A task category named "Servis" is stored as "Servis-U", which keeps it apart from a
            ' project category with the same name in the shared table.
            ciel.Nazov = zdroj.Nazov & "-U"
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tDolezitostKontaktu) Then
            Dim ciel = New tDolezitostKontaktu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.DolezitostKontaktu)
            ciel.Oid = zdroj.Oid
            ' The source's Dolezitost text becomes the target's Nazov.
            ciel.Nazov = zdroj.Dolezitost
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaKontaktu1) Then
            Dim ciel = New tKategoriaKontaktu1(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaKontaktu1)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaKontaktu2) Then
            Dim ciel = New tKategoriaKontaktu2(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaKontaktu2)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaKontaktu3) Then
            Dim ciel = New tKategoriaKontaktu3(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaKontaktu3)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tOrganizacnaJednotka) Then
            Dim ciel = New tOrganizacnaJednotka(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.OrganizacnaJednotka)
            ciel.Oid = zdroj.Oid
            ciel.OrgJed = zdroj.OrgJed
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tTypOrganizacie) Then
            Dim ciel = New tTypOrganizacie(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.TypOrganizacie)
            ciel.Oid = zdroj.Oid
            ciel.Typ = zdroj.Typ
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tSkupinaPartnerov) Then
            Dim ciel = New tSkupinaPartnerov(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.SkupinaPartnerov)
            ciel.Oid = zdroj.Oid
            ciel.SkupOd = zdroj.SkupOd
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tZdrojKontaktu) Then
            Dim ciel = New tZdrojKontaktu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.ZdrojKontaktu)
            ciel.Oid = zdroj.Oid
            ciel.Zdroj = zdroj.Zdroj
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavKontaktu) Then
            Dim ciel = New tStavKontaktu(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavKontaktu)
            ciel.Oid = zdroj.Oid
            ciel.Stav = zdroj.Stav
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tDolezitostOsoby) Then
            Dim ciel = New tDolezitostOsoby(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.DolezitostOsoby)
            ciel.Oid = zdroj.Oid
            ciel.Dolezitost = zdroj.Dolezitost
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaOsoby1) Then
            Dim ciel = New tKategoriaOsoby1(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaOsoby1)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaOsoby2) Then
            Dim ciel = New tKategoriaOsoby2(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaOsoby2)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaOsoby3) Then
            Dim ciel = New tKategoriaOsoby3(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.KategoriaOsoby3)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tZdrojOsoby) Then
            Dim ciel = New tZdrojOsoby(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.ZdrojOsoby)
            ciel.Oid = zdroj.Oid
            ciel.Zdroj = zdroj.Zdroj
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavOsoby) Then
            Dim ciel = New tStavOsoby(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavOsoby)
            ciel.Oid = zdroj.Oid
            ciel.Stav = zdroj.Stav
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tZaradenieOsoby) Then
            Dim ciel = New tZaradenieOsoby(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Zaradenie)
            ciel.Oid = zdroj.Oid
            ciel.Funkcia = zdroj.Funkcia
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tTitul) Then
            Dim ciel = New tTitul(euow)
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Titul)
            ciel.Oid = zdroj.Oid
            ciel.Titul = zdroj.Titul
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tTypCisla) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.TypCisla)
            ' Number types are de-duplicated by TypID, not by Oid. If the target already holds a
            ' type with the same TypID under another Oid, no row is added, and GetTypCisla later
            ' maps numbers to that existing row through TypID.
            If euow.FindObject(Of tTypCisla)(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypID=?", zdroj.TypID)) Is Nothing Then
                Dim ciel = New tTypCisla(euow)
                ciel.Oid = zdroj.Oid
                ciel.Pevne = zdroj.Pevne
                ciel.Typ = zdroj.Typ
                ciel.TypID = zdroj.TypID
                NaplnLog(zdroj, ciel)
            End If
        ElseIf TabulkaCiel Is GetType(tOrganizacia) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Organizacia)
            Dim ciel As tOrganizacia
            ' Entity branches reuse the passed-in target on update and create one otherwise. Field
            ' copying, together with addresses and numbers, happens in the dedicated Import
            ' method.
            If c Is Nothing Then
                ciel = New tOrganizacia(euow)
            Else
                ciel = CType(c, tOrganizacia)
            End If
            ImportOrganizacia(zdroj, ciel)

        ElseIf TabulkaCiel Is GetType(tPrevadzka) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Prevadzka)
            Dim ciel As tPrevadzka
            If c Is Nothing Then
                ciel = New tPrevadzka(euow)
            Else
                ciel = CType(c, tPrevadzka)
            End If
            ImportPrevadzka(zdroj, ciel)

        ElseIf TabulkaCiel Is GetType(tOsoba) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Osoba)
            Dim ciel As tOsoba
            If c Is Nothing Then
                ciel = New tOsoba(euow)
            Else
                ciel = CType(c, tOsoba)
            End If
            ImportOsoba(zdroj, ciel)

        ElseIf TabulkaCiel Is GetType(tPripad) Then
            If TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.Projekt) Then
                Dim Zdroj = CType(o, CalvoBex.ObneDor.CRM.Projekt)
                Dim Ciel As tPripad
                If c Is Nothing Then
                    Ciel = New tPripad(euow)
                Else
                    Ciel = CType(c, tPripad)
                End If
                ImportProjekt(Zdroj, Ciel)
            Else
                ' A source task sent to tPripad becomes a case in its own right unless it is
                ' folded into its project's case as described below.
                Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Uloha)
                Dim ciel As tPripad = Nothing
                Dim Druhy As Boolean = False
                If c Is Nothing Then
                    If zdroj.Projekt IsNot Nothing Then
                        ' A task is folded into its project only when it is the project's single
                        ' task, has no attachments, and ObneDorDat is set. In that case the
                        ' project's existing case is reused, and Druhy makes ImportUloha merge
                        ' into it rather than overwrite its identity.
                        If zdroj.Projekt.Ulohy.Count = 1 And zdroj.Prilohy.Count = 0 And ObneDorDat Then
                            ciel = euow.GetObjectByKey(Of tPripad)(GetOid(zdroj.Projekt))
                        End If
                    End If
                    If ciel Is Nothing Then
                        ciel = New tPripad(euow)
                    Else
                        Druhy = True
                    End If
                Else
                    ciel = CType(c, tPripad)
                End If
                ImportUloha(zdroj, ciel, Druhy)
            End If

        ElseIf TabulkaCiel Is GetType(tUloha) Then
            If TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.Uloha) Then
                ' In Welnedor mode a task stays a tUloha and the overload of ImportUloha taking
                ' tUloha is used. The other branch sends the task to the tPripad overload with
                ' merging off.
                If oAplikaciaData.SpolocneAppData.Welnedor Then
                    Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Uloha)
                    Dim ciel As tUloha = Nothing
                    If c Is Nothing Then
                        If ciel Is Nothing Then
                            ciel = New tUloha(euow)
                        End If
                    Else
                        ciel = CType(c, tUloha)
                    End If
                    ImportUloha(zdroj, ciel)
                Else
                    Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Uloha)
                    Dim ciel As tPripad = Nothing
                    If c Is Nothing Then
                        If ciel Is Nothing Then
                            ciel = New tPripad(euow)
                        End If
                    Else
                        ciel = CType(c, tPripad)
                    End If
                    ImportUloha(zdroj, ciel, False)
                End If
            ElseIf TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.Aktivita) Then
                Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Aktivita)
                ' An activity that belongs to a task is only written here in Welnedor mode. In the
                ' other mode ImportUloha has already turned the task's history into tUloha rows
                ' with the same Oids. Because of that, the key lookup in ImportTabulky finds those
                ' rows, and skipping here leaves them as written.
                If zdroj.Uloha Is Nothing Or oAplikaciaData.SpolocneAppData.Welnedor Then
                    Dim ciel As tUloha = Nothing
                    If c Is Nothing Then
                        If ciel Is Nothing Then
                            ciel = New tUloha(euow)
                        End If
                    Else
                        ciel = CType(c, tUloha)
                    End If
                    ImportAktivita(zdroj, ciel)
                End If

            ElseIf TabulkaZdroj Is GetType(CalvoBex.ObneDor.CRM.Schodzka) Then
                Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Schodzka)
                Dim ciel As tUloha = Nothing
                If c Is Nothing Then
                    If ciel Is Nothing Then
                        ciel = New tUloha(euow)
                    End If
                Else
                    ciel = CType(c, tUloha)
                End If
                ImportSchodzka(zdroj, ciel)
            End If

        ElseIf TabulkaCiel Is GetType(tFormaZariadenia) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Forma)
            Dim ciel = New tFormaZariadenia(euow)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tDovodVyradenia) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.DovodVyradenia)
            Dim ciel = New tDovodVyradenia(euow)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Dovod
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tStavZariadenia) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.StavZariadenia)
            Dim ciel = New tStavZariadenia(euow)
            ciel.Oid = zdroj.Oid
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tUmiestnenie) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Umiestnenie)
            Dim ciel = New tUmiestnenie(euow)
            ciel.Oid = zdroj.Oid
            ' Location references resolve only to rows the target already holds under the same
            ' Oid. The state lookup uses tStat, which no step of Import fills, so it depends on
            ' rows already present in the target.
            ciel.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(zdroj.Organizacia))
            ciel.Budova = zdroj.Budova
            ciel.Popis = zdroj.Nazov
            ciel.Ulica = zdroj.Ulica
            ciel.Mesto = zdroj.Mesto
            ciel.Poschodie = zdroj.Poschodie
            ciel.Kancelaria = zdroj.Kancelaria
            ciel.PSC = zdroj.PSC
            ciel.Stat = euow.GetObjectByKey(Of tStat)(GetOid(zdroj.Stat))
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tKategoriaZariadenia) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.ProduktKarta)
            Dim ciel = New tKategoriaZariadenia(euow)
            ciel.Oid = zdroj.Oid
            ciel.Cislo = zdroj.Cislo
            ciel.Nazov = zdroj.Nazov
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tZariadenie) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Zariadenie)
            Dim ciel As tZariadenie
            If c Is Nothing Then
                ciel = New tZariadenie(euow)
            Else
                ciel = CType(c, tZariadenie)
            End If
            ImportZariadenie(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tMailing) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.Mailing)
            Dim ciel As tMailing
            If c Is Nothing Then
                ciel = New tMailing(euow)
            Else
                ciel = CType(c, tMailing)
            End If
            ' On update the Oid is written again with the value it already has. The other fields
            ' are overwritten from the source.
            ciel.Oid = zdroj.Oid
            ciel.CisloMailingu = zdroj.CisloMailingu
            ciel.Popis = zdroj.Popis
            ciel.Predmet = zdroj.Predmet
            ciel.DatumVytvorenia = zdroj.DatumVytvorenia
            ciel.Sablona = zdroj.Sablona
            ciel.Vytvoril = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(zdroj.Vytvoril))
            ciel.Kategoria = euow.GetObjectByKey(Of tKategoriaMailingu)(GetOid(zdroj.Kategoria))
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tMailZoznam) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.MailZoznam)
            Dim ciel As tMailZoznam
            If c Is Nothing Then
                ciel = New tMailZoznam(euow)
            Else
                ciel = CType(c, tMailZoznam)
            End If
            ciel.Oid = zdroj.Oid
            ciel.Mailing = euow.GetObjectByKey(Of tMailing)(GetOid(zdroj.Mailing))
            ' The e-mail contact resolves against tKomunikacneCislo rows that PridajCisla wrote
            ' while organisations, branches and persons were imported.
            ciel.MailKontakt = euow.GetObjectByKey(Of tKomunikacneCislo)(GetOid(zdroj.MailKontakt))
            ciel.Stav = zdroj.Stav
            ciel.PopisStavu = zdroj.PopisStavu
            ciel.DatumOdoslania = zdroj.DatumOdoslania
            ciel.SpravaNeplaticovi = zdroj.SpravaNeplaticovi
            ciel.Poznamka = zdroj.Poznamka
            ciel.SumaPohladavok = zdroj.SumaPohladavok
            ' The auxiliary contact is resolved in tOrganizacia by the source PomKontakt's Oid.
            ciel.PomKontakt = euow.GetObjectByKey(Of tOrganizacia)(GetOid(zdroj.PomKontakt))

            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tPostMailing) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.PostMailing)
            Dim ciel As tPostMailing
            If c Is Nothing Then
                ciel = New tPostMailing(euow)
            Else
                ciel = CType(c, tPostMailing)
            End If
            ciel.Oid = zdroj.Oid
            ciel.CisloMailingu = zdroj.CisloMailingu
            ciel.Popis = zdroj.Popis
            ciel.Predmet = zdroj.Predmet
            ciel.DatumVytvorenia = zdroj.DatumVytvorenia
            ciel.Vytvoril = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(zdroj.Vytvoril))
            ciel.Kategoria = euow.GetObjectByKey(Of tKategoriaMailingu)(GetOid(zdroj.Kategoria))
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tPostAdresat) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.PostAdresat)
            Dim ciel As tPostAdresat
            If c Is Nothing Then
                ciel = New tPostAdresat(euow)
            Else
                ciel = CType(c, tPostAdresat)
            End If
            ciel.Oid = zdroj.Oid
            ' Each addressee reference (post mailing, organisation, branch, person, address) is
            ' resolved separately by Oid. A reference missing in the target leaves that property
            ' Nothing, and the rest are still set.
            ciel.PostMailing = euow.GetObjectByKey(Of tPostMailing)(GetOid(zdroj.PostMailing))
            ciel.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(zdroj.Organizacia))
            ciel.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(zdroj.Prevadzka))
            ciel.Osoba = euow.GetObjectByKey(Of tOsoba)(GetOid(zdroj.Osoba))
            ciel.Adresa = euow.GetObjectByKey(Of tAdresa)(GetOid(zdroj.Adresa))
            ciel.Poznamka = zdroj.Poznamka

            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tDistribucnyZoznam) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.DistribucnyZoznam)
            Dim ciel As tDistribucnyZoznam
            If c Is Nothing Then
                ciel = New tDistribucnyZoznam(euow)
            Else
                ciel = CType(c, tDistribucnyZoznam)
            End If
            ciel.Oid = zdroj.Oid
            ciel.Popis = zdroj.Popis
            NaplnLog(zdroj, ciel)
        ElseIf TabulkaCiel Is GetType(tDistribucnyZoznamMail) Then
            Dim zdroj = CType(o, CalvoBex.ObneDor.CRM.DistribucnyZoznamMail)
            Dim ciel As tDistribucnyZoznamMail
            If c Is Nothing Then
                ciel = New tDistribucnyZoznamMail(euow)
            Else
                ciel = CType(c, tDistribucnyZoznamMail)
            End If
            ciel.Oid = zdroj.Oid
            ciel.DistribucnyZoznam = euow.GetObjectByKey(Of tDistribucnyZoznam)(GetOid(zdroj.DistribucnyZoznam))
            ciel.MailKontakt = euow.GetObjectByKey(Of tKomunikacneCislo)(GetOid(zdroj.MailKontakt))

            NaplnLog(zdroj, ciel)
        End If
    End Sub
    ''' <summary>
    ''' Copies one device. The source's Popis becomes the target's Nazov, and the category comes
    ''' from the source's ProduktKarta, which was imported into tKategoriaZariadenia.
    ''' </summary>
    Private Sub ImportZariadenie(zdroj As CalvoBex.ObneDor.CRM.Zariadenie, ciel As tZariadenie)
        ciel.Oid = zdroj.Oid
        ciel.Zaznam = zdroj.Zaznam
        ciel.Zaznam = zdroj.Zaznam
        ciel.SZ = zdroj.SZ
        ciel.Cena = zdroj.Cena
        ciel.Nazov = zdroj.Popis
        ciel.DatumNadobudnutia = zdroj.DatumNadobudnutia
        ciel.CisloZmluvy = zdroj.CisloZmluvy
        ciel.CisloZmluvy = zdroj.CisloZmluvy
        ciel.Priorita = zdroj.Priorita
        ciel.DatumVyradenia = zdroj.DatumVyradenia
        ciel.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(zdroj.Organizacia))
        ciel.EvidencneCislo = zdroj.EvidencneCislo
        ciel.Kategoria = euow.GetObjectByKey(Of tKategoriaZariadenia)(GetOid(zdroj.ProduktKarta))
        ciel.Forma = euow.GetObjectByKey(Of tFormaZariadenia)(GetOid(zdroj.Forma))
        ciel.DovodVyradenia = euow.GetObjectByKey(Of tDovodVyradenia)(GetOid(zdroj.DovodVyradenia))
        ciel.Technik = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(zdroj.Technik))

        ciel.Stav = euow.GetObjectByKey(Of tStavZariadenia)(GetOid(zdroj.Stav))
        ciel.Umiestnenie = euow.GetObjectByKey(Of tUmiestnenie)(GetOid(zdroj.Umiestnenie))
        ciel.SerioveCislo = zdroj.SerioveCislo
        ciel.Zaruka = zdroj.Zaruka
        ciel.ZarukaZaciatok = zdroj.ZarukaZaciatok
        ciel.Poznamka = zdroj.Poznamka
        NaplnLog(zdroj, ciel)
    End Sub

    ''' <summary>
    ''' Copies one organisation together with its addresses and numbers, then saves and commits.
    ''' Under the OpravaBelrelin.dat marker only the legal-subject type is written.
    ''' </summary>
    Private Sub ImportOrganizacia(oo As CalvoBex.ObneDor.CRM.Organizacia, oi As tOrganizacia)
        ' With OpravaBelrelin.dat present, only the legal-subject type is rewritten and committed,
        ' and no other field is copied.
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(oAplikaciaData.SpolocneAppData.CestaZdrojaDLL, "OpravaBelrelin.dat")) Then
            Select Case oo.PravnySubjekt
                Case CalvoBex.ObneDor.CRM.EnumPravnySubjekt.Fyzický
                    oi.PravnySubjekt = EnumPravnySubjekt.Fyzický
                Case CalvoBex.ObneDor.CRM.EnumPravnySubjekt.Právnický
                    oi.PravnySubjekt = EnumPravnySubjekt.Právnický
                Case Else
                    oi.PravnySubjekt = EnumPravnySubjekt.Právnický
            End Select
            oi.Save()
            ' In the marker branch the commit happens here, and the Exit Sub below skips NaplnLog,
            ' the addresses and the numbers.
            euow.CommitChanges()
            Exit Sub
        End If
        oi.Oid = oo.Oid
        oi.Nazov = oo.Nazov
        oi.IdOrganizacie = oo.IdOrganizacie
        oi.AktualizujDodod = oo.AktualizujDodod
        oi.DeleteDodod = oo.DeleteDodod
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
        oi.OrganizacnaJednotka = euow.GetObjectByKey(Of tOrganizacnaJednotka)(GetOid(oo.OrganizacnaJednotka))
        oi.TypOrganizacie = euow.GetObjectByKey(Of tTypOrganizacie)(GetOid(oo.TypOrganizacie))
        oi.TypPartnera = oo.TypPartnera

        oi.Priradeny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Priradeny))
        oi.SkratenyNazov = oo.SkratenyNazov
        oi.SkupinaPartnerov = euow.GetObjectByKey(Of tSkupinaPartnerov)(GetOid(oo.SkupinaPartnerov))
        oi.ZdrojKontaktu = euow.GetObjectByKey(Of tZdrojKontaktu)(GetOid(oo.ZdrojKontaktu))
        oi.Stav = euow.GetObjectByKey(Of tStavKontaktu)(GetOid(oo.Stav))
        oi.Poznamka = oo.Poznamka
        oi.PohladavkyPoSplatnosti = oo.PohladavkyPoSplatnosti
        oi.Popis = oo.Popis
        ' The target's ICDPH is filled from the source's RegCis.
        oi.ICDPH = oo.RegCis
        oi.z_r1 = oo.z_r1
        ' Values other than Fyzický and Právnický, if any occur, fall back to Právnický, so the
        ' target always gets one of the two.
        Select Case oo.PravnySubjekt
            Case CalvoBex.ObneDor.CRM.EnumPravnySubjekt.Fyzický
                oi.PravnySubjekt = EnumPravnySubjekt.Fyzický
            Case CalvoBex.ObneDor.CRM.EnumPravnySubjekt.Právnický
                oi.PravnySubjekt = EnumPravnySubjekt.Právnický
            Case Else
                oi.PravnySubjekt = EnumPravnySubjekt.Právnický
        End Select
        ' NaplnLog runs before the addresses and numbers are added. The address and number rows
        ' point at oi, and all of them are committed together below.
        NaplnLog(oo, oi)
        PridajAdresy(oo, oi)
        PridajCisla(oo, oi)

        oi.Save()
        euow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Copies one branch, linking it to the organisation found through the source's Kontakt, then
    ''' adds its addresses and numbers and commits.
    ''' </summary>
    Private Sub ImportPrevadzka(oo As CalvoBex.ObneDor.CRM.Prevadzka, oi As tPrevadzka)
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
        oi.Priradeny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Priradeny))
        oi.SkratenyNazov = oo.SkratenyNazov
        oi.ZdrojKontaktu = euow.GetObjectByKey(Of tZdrojKontaktu)(GetOid(oo.ZdrojKontaktu))
        oi.Stav = euow.GetObjectByKey(Of tStavKontaktu)(GetOid(oo.Stav))
        oi.Poznamka = oo.Poznamka
        NaplnLog(oo, oi)
        PridajAdresy(oo, oi)
        PridajCisla(oo, oi)

        oi.Save()
        euow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Copies one person and links it to the branch and organisation imported earlier, then adds
    ''' addresses and numbers and commits. The person's source property ZdrojKontaktu maps to
    ''' tZdrojOsoby, not tZdrojKontaktu.
    ''' </summary>
    Private Sub ImportOsoba(oo As CalvoBex.ObneDor.CRM.Osoba, oi As tOsoba)
        oi.Oid = oo.Oid
        oi.Meno = oo.Meno
        oi.Priezvisko = oo.Priezvisko
        oi.DatumNarodenia = oo.DatumNarodenia
        oi.Funkcia = oo.Funkcia
        oi.RodneCislo = oo.RodneCislo
        oi.COP = oo.COP
        oi.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(oo.Prevadzka))
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Organizacia))
        oi.Priradeny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Priradeny))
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
        PridajAdresy(oo, oi)
        PridajCisla(oo, oi)

        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Copies one project into a case. The case type follows the Pravnik setting, CisloProjektu
    ''' becomes Cislo, and the project's product is resolved as tZariadenie.
    ''' </summary>
    Private Sub ImportProjekt(oo As CalvoBex.ObneDor.CRM.Projekt, oi As tPripad)
        oi.Oid = oo.Oid
        If oAplikaciaData.SpolocneAppData.Pravnik Then
            oi.Typ = eTypPripadu.Projekt
        Else
            oi.Typ = eTypPripadu.Obchod
        End If
        oi.Cislo = oo.CisloProjektu
        oi.Datum = oo.DatumVytvorenia
        oi.Termin = oo.TerminDokoncenia
        oi.Dokoncene = oo.Dokoncene
        oi.HotovePercent = oo.HotovePercent
        oi.Kategoria = euow.GetObjectByKey(Of tKategoriaPripadu)(GetOid(oo.Kategoria))
        oi.PodKategoria = euow.GetObjectByKey(Of tPodKategoriaPripadu)(GetOid(oo.PodKategoria))
        oi.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(oo.Prevadzka))
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Organizacia))
        oi.Partner = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Partner))
        oi.Zodpovedny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Zodpovedny))
        oi.Vytvoril = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Vytvoril))
        oi.Naklady = oo.Naklady
        oi.Naklady2 = oo.Naklady2
        oi.Naklady3 = oo.Naklady3
        oi.Naklady4 = oo.Naklady4
        oi.Popis = oo.Popis
        oi.Popis2 = oo.Popis2
        oi.Poznamka = oo.Poznamka
        oi.Priorita = oo.Priorita
        oi.Zariadenie = euow.GetObjectByKey(Of tZariadenie)(GetOid(oo.Produkt))
        oi.Stav = euow.GetObjectByKey(Of tStavPripadu)(GetOid(oo.Stav))
        oi.StavUctovny = euow.GetObjectByKey(Of tStavUctovny)(GetOid(oo.StavUctovny))
        oi.Vynosy = oo.Vynosy
        oi.Vynosy2 = oo.Vynosy2
        oi.Vynosy3 = oo.Vynosy3
        oi.Vynosy4 = oo.Vynosy4
        NaplnLog(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Uloha set to False marks this record as an activity, not a task. In Welnedor mode every
    ''' imported activity is forced to completed and hidden.
    ''' </summary>
    Private Sub ImportAktivita(oo As CalvoBex.ObneDor.CRM.Aktivita, oi As tUloha)
        oi.Oid = oo.Oid
        oi.Uloha = False
        oi.Dokoncene = oo.Dokoncene
        oi.Datum = oo.DatumZmeny
        oi.DatumDo = oo.DatumZmenyDo
        oi.Aktivita = euow.GetObjectByKey(Of tTypAktivity)(GetOid(oo.Uskutocnene))
        oi.PopisAktivity = oo.Komentar
        oi.Vykonal = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Zmenil))

        oi.Trvanie = oo.Trvanie
        oi.Cesta = oo.Cesta
        ' The parent task resolves only if the source task exists as a tUloha. Import writes tasks
        ' as tUloha only in Welnedor mode, and that is the only mode in which activities with a
        ' task reach this method.
        oi.NadUloha = euow.GetObjectByKey(Of tUloha)(GetOid(oo.Uloha))
        oi.Precitane = oo.Precitane
        oi.Pripad = euow.GetObjectByKey(Of tPripad)(GetOid(oo.Projekt))
        oi.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(oo.Prevadzka))
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Organizacia))
        If oAplikaciaData.SpolocneAppData.Welnedor Then
            oi.Dokoncene = True
            oi.Skryta = True
        End If
        NaplnLog(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Turns a standalone meeting into a calendar task. Its Oid is kept and its number goes into
    ''' Tag.
    ''' </summary>
    Private Sub ImportSchodzka(oo As CalvoBex.ObneDor.CRM.Schodzka, oi As tUloha)
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(oAplikaciaData.SpolocneAppData.CestaZdrojaDLL, "OpravaBelrelin.dat")) Then
            ' Under the marker only a non-empty recurrence is written, and Tag is set to
            ' "Opakovanie". A meeting with no recurrence gets no change and no commit.
            If Not String.IsNullOrEmpty(oo.Opakovanie) Then
                oi.Opakovanie = oo.Opakovanie
                oi.Tag = "Opakovanie"
                oi.Save()
                euow.CommitChanges()
            End If
            Exit Sub
        End If
        ' Meetings linked to a task are skipped here, because ImportUloha copies their place,
        ' state, label and all-day flag onto the task when it is a calendar task.
        If oo.Uloha IsNot Nothing Then Exit Sub
        oi.Oid = oo.Oid
        oi.Uloha = True
        ' Completion is decided by comparing the meeting start with the current time when the
        ' import runs. A meeting that started an hour ago is marked done, and one starting
        ' tomorrow is left open.
        If oo.Zaciatok < Now Then
            oi.Dokoncene = True
        Else
            oi.Dokoncene = False
        End If
        oi.DatumVytvorenia = oo.Zaciatok
        oi.Tag = oo.CisloUlohy
        'ak je popis dlhsi ako zadanie, povodny popis dam do poznamky
        Dim z = oAplikaciaData.GetMaxPropertySize(GetType(tUloha), "Zadanie", False)
        ' If Zadanie holds at most 100 characters and Popis has 150, Zadanie gets the first 100,
        ' and PopisUlohy gets the full Popis, a line break and the note. A shorter Popis puts only
        ' the note into PopisUlohy.
        oi.Zadanie = Left(oo.Popis, z)
        If z < oo.Popis.Length Then
            oi.PopisUlohy = oo.Popis & vbCrLf & oo.Poznamka
        Else
            oi.PopisUlohy = oo.Poznamka
        End If
        ' A meeting has no separate creator here, so the assigner and the responsible user both
        ' come from the meeting's Zodpovedny.
        oi.Zadal = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Zodpovedny))

        oi.Zodpovedny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Zodpovedny))
        oi.Termin = oo.Zaciatok
        oi.TerminDo = oo.Koniec
        oi.Stav = Nothing
        oi.Priorita = EnumPriorita.Normálna
        oi.Miesto = oo.Umiestnenie
        oi.StavSchodzky = oo.StavSchodzky
        oi.Label = oo.Label
        oi.CelyDen = oo.CelyDen
        oi.Kalendar = True
        oi.Opakovanie = oo.Opakovanie
        NaplnLog(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Copies a task that stays a tUloha, taking its last activity from the source and, for
    ''' calendar tasks, the matching meeting's details.
    ''' </summary>
    Private Sub ImportUloha(oo As CalvoBex.ObneDor.CRM.Uloha, oi As tUloha)
        oi.Oid = oo.Oid
        oi.Uloha = True
        oi.Dokoncene = oo.Dokoncene
        oi.DatumVytvorenia = oo.DatumVytvorenia
        oi.Tag = oo.CisloUlohy
        oi.Zadanie = oo.Popis
        oi.Zadal = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Vytvoril))

        oi.Zodpovedny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(oo.Zodpovedny))
        oi.Termin = oo.TerminDokoncenia
        oi.TerminDo = oo.TerminDokonceniaDo
        oi.Stav = euow.GetObjectByKey(Of tStavUlohy)(GetOid(oo.Stav))
        oi.Priorita = oo.Priorita
        ' The source note is RTF. Loading it into a RichTextBox and reading Text stores plain text
        ' in PopisUlohy. A note that is Nothing leaves PopisUlohy unchanged.
        If oo.Poznamka IsNot Nothing Then
            Using box As New System.Windows.Forms.RichTextBox()
                box.Rtf = oo.Poznamka
                oi.PopisUlohy = box.Text
            End Using
        End If
        oi.Pripad = euow.GetObjectByKey(Of tPripad)(GetOid(oo.Projekt))
        oi.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(oo.Prevadzka))
        oi.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(oo.Organizacia))
        ' The last activity is reloaded through crmuow by its Oid. Type, comment, performer and
        ' dates of the task's latest action are copied from it.
        If oo.PoslednaAktivita IsNot Nothing Then
            Dim fenrevel As CalvoBex.ObneDor.CRM.Aktivita
            fenrevel = crmuow.GetObjectByKey(Of CalvoBex.ObneDor.CRM.Aktivita)(GetOid(oo.PoslednaAktivita))
            If fenrevel IsNot Nothing Then
                oi.Aktivita = euow.GetObjectByKey(Of tTypAktivity)(GetOid(fenrevel.Uskutocnene))
                oi.PopisAktivity = fenrevel.Komentar
                oi.Vykonal = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(fenrevel.Zmenil))
                oi.Datum = fenrevel.DatumZmeny
                oi.DatumDo = fenrevel.DatumZmenyDo
            End If
        End If

        ' For a calendar task the meeting is found by its Uloha.Oid. Such meetings are the ones
        ' ImportSchodzka skips, so their details reach the target only here.
        If oo.Kalendar Then
            oi.Kalendar = True
            Dim sch As CalvoBex.ObneDor.CRM.Schodzka = crmuow.FindObject(Of CalvoBex.ObneDor.CRM.Schodzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Uloha.Oid=?", oo.Oid))
            oi.Miesto = sch.Umiestnenie
            oi.StavSchodzky = sch.StavSchodzky
            oi.Label = sch.Label
            oi.CelyDen = sch.CelyDen
        End If

        NaplnLog(oo, oi)
        oi.Save()
        euow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Turns a source task into a case and expands its history into steps. With zlucit False the
    ''' task's own identity (Oid, categories, parent case, state, description) is written. With
    ''' zlucit True the existing project case keeps its identity, and the task's attachments are
    ''' re-pointed to it.
    ''' </summary>
    Private Sub ImportUloha(uloha As CalvoBex.ObneDor.CRM.Uloha, proj As tPripad, Optional zlucit As Boolean = False)
        If Not zlucit Then
            proj.Oid = uloha.Oid
            proj.Kategoria = euow.GetObjectByKey(Of tKategoriaPripadu)(GetOid(uloha.KategoriaUlohy))
            proj.PodKategoria = euow.GetObjectByKey(Of tPodKategoriaPripadu)(GetOid(uloha.PodKategoria))
            proj.Pripad = euow.GetObjectByKey(Of tPripad)(GetOid(uloha.Projekt))
            proj.Stav = euow.GetObjectByKey(Of tStavPripadu)(GetOid(uloha.Stav))
            proj.Popis = uloha.Popis
        Else
            If uloha.Prilohy.Count > 0 Then
                'Uloha má prílohy ale Projekt už nemá, takže prílohu presúvam na prílohu projektu
                For Each oP As CalvoBex.ObneDor.CRM.Priloha In uloha.Prilohy
                    ' Only attachments already in the target are moved. The case gets them and
                    ' their task link is cleared.
                    Dim eP As tPriloha = euow.GetObjectByKey(Of tPriloha)(oP.Oid)
                    If eP IsNot Nothing Then
                        eP.Pripad = proj
                        eP.Uloha = Nothing
                    End If
                Next
            End If
        End If
        ' Every task case is of type Obchod, whatever the Pravnik setting.
        proj.Typ = eTypPripadu.Obchod
        proj.Cislo = uloha.CisloUlohy
        proj.Datum = uloha.DatumVytvorenia
        proj.Termin = uloha.TerminDokoncenia
        proj.Dokoncene = uloha.Dokoncene
        proj.HotovePercent = uloha.HotovePercent
        proj.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(uloha.Prevadzka))
        proj.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(uloha.Organizacia))
        proj.Partner = euow.GetObjectByKey(Of tOrganizacia)(GetOid(uloha.Partner))
        proj.Zodpovedny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(uloha.Zodpovedny))
        proj.Vytvoril = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(uloha.Vytvoril))
        proj.Naklady = uloha.Naklady
        proj.Naklady2 = uloha.Naklady2
        proj.Naklady3 = uloha.Naklady3
        proj.Naklady4 = uloha.Naklady4
        ' A task note that is Nothing leaves the case note untouched, which matters when the task
        ' is merged into a project case that already has a note.
        If uloha.Poznamka IsNot Nothing Then proj.Poznamka = uloha.Poznamka
        proj.Priorita = uloha.Priorita
        proj.Zariadenie = euow.GetObjectByKey(Of tZariadenie)(GetOid(uloha.Produkt))
        proj.StavUctovny = euow.GetObjectByKey(Of tStavUctovny)(GetOid(uloha.StavUctovny))
        proj.Vynosy = uloha.Vynosy
        proj.Vynosy2 = uloha.Vynosy2
        proj.Vynosy3 = uloha.Vynosy3
        proj.Vynosy4 = uloha.Vynosy4
        proj.Tag1 = uloha.Tag
        NaplnLog(uloha, proj)
        ' History is sorted by DatumZmeny ascending, so index 0 is the earliest activity and each
        ' step can read the one before it.
        Dim t As New SortingCollection()
        t.Add(New SortProperty("DatumZmeny", DevExpress.Xpo.DB.SortingDirection.Ascending))
        uloha.Historia.Sorting = t

        For i As Integer = 0 To uloha.Historia.Count - 1
            Dim hu As CalvoBex.ObneDor.CRM.Aktivita = uloha.Historia(i)
            ' Each history activity keeps its Oid as a tUloha. On a rerun the same row is reused,
            ' and the activity import later finds it by key.
            Dim tup As tUloha = euow.GetObjectByKey(Of tUloha)(GetOid(hu))
            If tup Is Nothing Then
                tup = New tUloha(proj.Session)
                tup.Oid = hu.Oid
            End If
            tup.Dokoncene = True
            ' For the first step, a task created at 10:00 with a first activity at 09:30 gives a
            ' creation time of 08:30. A task created at 08:00 gives 08:00. If the first activity's
            ' date is the default value, the creation time is not set.
            If i = 0 Then
                'Prvy krok
                If uloha.DatumVytvorenia > hu.DatumZmeny Then
                    If hu.DatumZmeny <> Nothing Then
                        tup.DatumVytvorenia = hu.DatumZmeny.AddHours(-1)
                    End If
                Else
                    tup.DatumVytvorenia = uloha.DatumVytvorenia
                End If
                ' The first step records how the case was opened, so it is not a task and has no
                ' assigner, responsible user or deadline.
                tup.Uloha = False
                tup.Zadal = Nothing
                tup.Zodpovedny = Nothing
                tup.Termin = Nothing
                tup.TerminDo = Nothing
            Else
                ' Each later step is a task whose assignment comes from the previous activity's
                ' plan, while what was actually done comes from the current activity. With
                ' activities A1, A2 and A3, A2's assignment is read from A1 and A3's from A2.
                tup.Uloha = True
                Dim hu2 As CalvoBex.ObneDor.CRM.Aktivita = uloha.Historia(i - 1)
                NaplnZadanieUlohy(uloha, proj, hu2, tup)
            End If
            tup.Datum = hu.DatumZmeny
            tup.DatumDo = hu.DatumZmenyDo
            tup.Aktivita = euow.GetObjectByKey(Of tTypAktivity)(GetOid(hu.Uskutocnene))
            tup.PopisAktivity = hu.Komentar
            tup.Vykonal = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(hu.Zmenil))
            tup.Trvanie = hu.Trvanie
            tup.Cesta = hu.Cesta
            tup.Precitane = hu.Precitane

            ' Every step is attached to the case and takes the task's branch and organisation.
            NaplnPriradenieUlohy(uloha, proj, tup)

            ' If the last activity is not done, one more open task is created from its plan. Three
            ' activities with an unfinished third give four tUloha rows.
            If i = uloha.Historia.Count - 1 Then
                If Not hu.Dokoncene Then
                    Dim tup2 As New tUloha(proj.Session)
                    tup2.Uloha = True
                    NaplnZadanieUlohy(uloha, proj, hu, tup2)
                    NaplnPriradenieUlohy(uloha, proj, tup2)
                End If
            End If
        Next
        proj.Save()
        euow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Links a step to the case and copies the branch and organisation from the source task, not
    ''' from the activity.
    ''' </summary>
    Private Sub NaplnPriradenieUlohy(uloha As CalvoBex.ObneDor.CRM.Uloha, proj As tPripad, tup As tUloha)
        tup.Prevadzka = euow.GetObjectByKey(Of tPrevadzka)(GetOid(uloha.Prevadzka))
        tup.Organizacia = euow.GetObjectByKey(Of tOrganizacia)(GetOid(uloha.Organizacia))
        tup.Pripad = proj
    End Sub
    ''' <summary>
    ''' Fills a step's assignment from the planned part of an activity: when and by whom it was
    ''' planned, the planned type and text, and the responsible user with a deadline.
    ''' </summary>
    Private Sub NaplnZadanieUlohy(uloha As CalvoBex.ObneDor.CRM.Uloha, proj As tPripad, aktivita As CalvoBex.ObneDor.CRM.Aktivita, tup As tUloha)
        tup.DatumVytvorenia = aktivita.DatumZmeny
        tup.Zadanie = aktivita.PopisPlanAktivity
        tup.Zadal = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(aktivita.Zmenil))
        tup.PlanAktivita = euow.GetObjectByKey(Of tTypAktivity)(GetOid(aktivita.PlanAktivita))

        tup.Zodpovedny = euow.GetObjectByKey(Of ObneDor.Fw.Data.tUzivatel)(GetOid(aktivita.Zodpovedny))
        tup.Termin = aktivita.TerminDokoncenia
        ' The step's log fields come from the activity that planned it, which for a step after the
        ' first is the previous activity.
        NaplnLog(aktivita, tup)
    End Sub

    ''' <summary>
    ''' Parameters are Object and are used late-bound, so this works for organisations, branches and
    ''' persons alike. Each source address is reused by Oid or created, and is attached to the owner
    ''' whose runtime type matches exactly.
    ''' </summary>
    Private Sub PridajAdresy(oo As Object, oi As Object)
        For Each o As CalvoBex.ObneDor.CRM.Adresa In oo.Adresy
            Dim c As tAdresa = euow.GetObjectByKey(Of tAdresa)(o.Oid)
            If c Is Nothing Then

                c = New tAdresa(euow)
            End If
            c.Oid = o.Oid
            ' The check compares exact types with Is, so an owner whose type is derived from one
            ' of these three is not linked.
            If oi.GetType Is GetType(tOrganizacia) Then
                c.Organizacia = oi
            ElseIf oi.GetType Is GetType(tPrevadzka) Then
                c.Prevadzka = oi
            ElseIf oi.GetType Is GetType(tOsoba) Then
                c.Osoba = oi
            End If
            c.Popis = o.Popis
            c.Ulica = o.Ulica
            c.PSC = o.PSC
            c.Mesto = o.Mesto
            c.Okres = o.Okres
            c.Kraj = o.Kraj
            NaplnLog(o, c)

            ' The postal address is chosen by Oid. Of several addresses, only the one whose Oid
            ' equals the source's PostovaAdresa becomes the owner's postal address.
            If oo.PostovaAdresa IsNot Nothing Then
                If oo.PostovaAdresa.Oid = o.Oid Then
                    oi.PostovaAdresa = c
                End If
            End If

            ' Billing addresses are set for organisations and branches but skipped when the owner
            ' is a tOsoba.
            If oi.GetType IsNot GetType(tOsoba) Then
                If oo.FakturacnaAdresa IsNot Nothing Then
                    If oo.FakturacnaAdresa.Oid = o.Oid Then
                        oi.FakturacnaAdresa = c
                    End If
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Copies communication numbers the same way PridajAdresy copies addresses, then marks which
    ''' copied number is the owner's phone, mobile, fax or e-mail by matching Oids.
    ''' </summary>
    Private Sub PridajCisla(oo As Object, oi As Object)
        For Each o As CalvoBex.ObneDor.CRM.KomunikacneCislo In oo.KomunikacnyZoznam
            Dim c As tKomunikacneCislo = euow.GetObjectByKey(Of tKomunikacneCislo)(o.Oid)
            If c Is Nothing Then

                c = New tKomunikacneCislo(euow)
            End If
            c.Oid = o.Oid
            If oi.GetType Is GetType(tOrganizacia) Then
                c.Organizacia = oi
            ElseIf oi.GetType Is GetType(tPrevadzka) Then
                c.Prevadzka = oi
            ElseIf oi.GetType Is GetType(tOsoba) Then
                c.Osoba = oi
            End If
            c.Popis = o.Popis
            c.Cislo = o.Cislo
            c.CisloNormal = o.CisloNormal
            ' The number type is resolved by TypID before Oid, which follows the de-duplication of
            ' tTypCisla in NaplnData.
            c.TypCisla = GetTypCisla(o)
            NaplnLog(o, c)

            ' The checks are independent, so a single number whose Oid matches both Telefon and
            ' Mobil is assigned to both.
            If oo.Telefon IsNot Nothing Then
                If oo.Telefon.Oid = o.Oid Then oi.Telefon = c
            End If
            If oo.Mobil IsNot Nothing Then
                If oo.Mobil.Oid = o.Oid Then oi.Mobil = c
            End If
            If oo.Fax IsNot Nothing Then
                If oo.Fax.Oid = o.Oid Then oi.Fax = c
            End If
            If oo.Mail IsNot Nothing Then
                If oo.Mail.Oid = o.Oid Then oi.Mail = c
            End If
        Next
    End Sub
    ''' <summary>
    ''' Looks up the target number type by the source type's TypID. Only when no row has that TypID
    ''' does it fall back to the source type's Oid.
    ''' </summary>
    Private Function GetTypCisla(aa As CalvoBex.ObneDor.CRM.KomunikacneCislo) As tTypCisla
        Dim gTypCisla = euow.FindObject(Of tTypCisla)(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypID=?", aa.TypCisla.TypID))
        If gTypCisla Is Nothing Then
            gTypCisla = euow.GetObjectByKey(Of tTypCisla)(GetOid(aa.TypCisla))
        End If
        Return gTypCisla
    End Function
    ''' <summary>
    ''' Lets callers pass a reference that may be Nothing. Nothing yields the default Guid, and any
    ''' other object has its Oid read late-bound.
    ''' </summary>
    Private Function GetOid(ciselnik As Object) As Guid
        If ciselnik Is Nothing Then
            Return Nothing
        Else

            Return ciselnik.Oid
        End If

    End Function

    ''' <summary>
    ''' Copies attachments one at a time, using a target unit of work of its own and source sessions
    ''' that are replaced periodically. Failures and attachments already present are collected in a
    ''' text log rather than stopping the run.
    ''' </summary>
    Private Sub ImportPriloh()
        Dim log = New System.Text.StringBuilder
        RaiseEvent ZmenaPreLog(String.Format(My.Resources.Inicializujem_tabuľku_0, GetType(tPriloha).Name), 0, 1)
        Dim oScr As CalvoBex.UnitOfWorkSun = GetUowZdroj()
        Dim oCol As CalvoBex.ObneDor.CRM.Priloha
        Dim e As tPriloha
        ' Attachments are written through a separate unit of work, not euow, so a dropped change
        ' after a failed commit does not discard pending work in euow.
        Dim eu As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)
        ' Only Oids are read by the view. Each full attachment is loaded afterwards, one at a
        ' time, in the rotating source session.
        Dim viewAktivity As DevExpress.Xpo.XPView = New DevExpress.Xpo.XPView(oScr, GetType(CalvoBex.ObneDor.CRM.Priloha))
        viewAktivity.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Oid", DevExpress.Xpo.SortDirection.None, "[Oid]", False, True)})
        Dim iPocetImport = viewAktivity.Count
        Dim ZacNovuTrasakciu As Integer = 0
        Dim iPoradi As Integer = 0
        Dim pocetskip As Integer = 0
        Dim pocetadd As Integer = 0
        Dim oScrNovy As CalvoBex.UnitOfWorkSun = GetUowZdroj()
        RaiseEvent ZmenaPreLog(String.Format("{0}", "Prílohy"), -1, iPocetImport)
        For Each zdroj As DevExpress.Xpo.ViewRecord In viewAktivity

            ' With TestWelnedor.dat present, the loop stops once 101 records have been processed.
            ' Exit Sub leaves before ImportPriloh.err is written.
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(oAplikaciaData.SpolocneAppData.CestaZdrojaDLL, "TestWelnedor.dat")) Then
                If ZacNovuTrasakciu = 101 Then Exit Sub
            End If

            ' After 1000 records the source session is disposed and replaced, so one session never
            ' holds more than 1000 loaded attachments.
            If ZacNovuTrasakciu = 1000 Then
                oScrNovy.Dispose()
                oScrNovy = Nothing
                oScrNovy = GetUowZdroj()
                ZacNovuTrasakciu = 0
            End If
            ' A record that cannot be loaded is logged with its Oid and skipped, and the progress
            ' counters are not advanced for it.
            Try
                oCol = oScrNovy.GetObjectByKey(Of CalvoBex.ObneDor.CRM.Priloha)(zdroj("Oid"))
            Catch ex As Exception
                log.AppendLine(String.Format("{0} {1}", zdroj("Oid"), ex.Message))
                ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, oAplikaciaData)
                Continue For
            End Try
            ' An attachment already present in the target is not overwritten. It is logged and
            ' counted as skipped.
            e = eu.GetObjectByKey(Of tPriloha)(oCol.Oid)
            If e Is Nothing Then
                e = New tPriloha(eu)
                e.Cislo = oCol.Cislo
                e.Data = oCol.Data
                e.DatumOriginalu = oCol.DatumOriginalu
                e.DatumPridania = oCol.DatumPridania
                e.DatumUlozenia = oCol.DatumUlozenia
                e.VolnyDokument = oCol.Dokument
                NaplnLog(oCol, e)
                e.NazovSuboru = oCol.NazovSuboru
                e.Oid = oCol.Oid
                e.Popis = oCol.Popis
                e.PovodnaCesta = oCol.PovodnaCesta
                e.Pripona = oCol.Pripona
                e.Velkost = oCol.Velkost
                e.HashCode = oCol.HashCode
                e.Tag1 = oCol.Tag
                If oCol.Kategoria IsNot Nothing Then e.Kategoria = eu.GetObjectByKey(Of ObneDor.Fw.Data.tKategoriaPrilohy)(oCol.Kategoria.Oid)
                If oCol.Forma IsNot Nothing Then e.Forma = eu.GetObjectByKey(Of ObneDor.Fw.Data.tFormaPrilohy)(oCol.Forma.Oid)
                ' The link to an activity resolves against the tUloha rows that hold each task's
                ' history under the activity's Oid.
                If oCol.HistoriaUlohy IsNot Nothing Then e.Uloha = eu.GetObjectByKey(Of tUloha)(oCol.HistoriaUlohy.Oid)
                If oCol.Kontakt IsNot Nothing Then e.Organizacia = eu.GetObjectByKey(Of tOrganizacia)(oCol.Kontakt.Oid)
                If oCol.Osoba IsNot Nothing Then e.Osoba = eu.GetObjectByKey(Of tOsoba)(oCol.Osoba.Oid)
                If oCol.Posta IsNot Nothing Then e.Posta = eu.GetObjectByKey(Of tPosta)(oCol.Posta.Oid)
                If oCol.Prevadzka IsNot Nothing Then e.Prevadzka = eu.GetObjectByKey(Of tPrevadzka)(oCol.Prevadzka.Oid)
                If oCol.Produkt IsNot Nothing Then e.Zariadenie = eu.GetObjectByKey(Of tZariadenie)(oCol.Produkt.Oid)
                If oCol.Projekt IsNot Nothing Then e.Pripad = eu.GetObjectByKey(Of tPripad)(oCol.Projekt.Oid)
                ' Task links are looked up as tPripad and are set after the project link, so an
                ' attachment that has both ends up on the task's case.
                If oCol.Uloha IsNot Nothing Then e.Pripad = eu.GetObjectByKey(Of tPripad)(oCol.Uloha.Oid)
                ' A failed commit is logged, the pending changes in this separate unit of work are
                ' dropped, and the loop moves on to the next record.
                Try
                    eu.CommitChanges()
                Catch ex As Exception
                    log.AppendLine(String.Format("{0} {1}", zdroj("Oid"), ex.Message))
                    ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, oAplikaciaData)
                    eu.DropChanges()
                    e = Nothing
                End Try
                pocetadd += 1
            Else
                log.AppendLine(String.Format("{0} {1}", zdroj("Oid"), "Už existuje"))
                pocetskip += 1
            End If
            RaiseEvent ZmenaPreLog(String.Format(My.Resources.Import_príloh_0_1_Veľkosť_2, iPoradi, iPocetImport, oCol.VelkostFormat), iPoradi, iPocetImport)
            ZacNovuTrasakciu += 1
            iPoradi += 1
        Next
        ' All collected log lines are written in one go at the end of the run.
        ObneDor.Fw.Base.Subory.StrToFile(log.ToString, "ImportPriloh.err", False, "")
    End Sub

    ''' <summary>
    ''' Copies the creation and change dates and logins to the target. The owner is set to the first
    ''' target user whose LoginMeno equals the creator login. If no user matches, VlastnikZaznamu
    ''' keeps its value.
    ''' </summary>
    Private Sub NaplnLog(zdroj As CalvoBex.ObneDor.XPObjectObneDor, ciel As ObneDor.Fw.Data.XPObjectObneDor)
        ciel.LogDatumVytvorenia = zdroj.LogDatumVytvorenia
        ciel.LogDatumZmeny = zdroj.LogDatumZmeny
        ciel.LogVytvorilLogin = zdroj.LogVytvorilLogin
        If UzivatelCollection Is Nothing Then
            UzivatelCollection = New ObneDor.Fw.Data.XPCollectionSun(euow, GetType(Fw.Data.tUzivatel), True)
        End If
        ' Re-filtering the shared collection for each record makes the lookup a query by login,
        ' not a scan of the user table.
        UzivatelCollection.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("LoginMeno=?", ciel.LogVytvorilLogin)
        If UzivatelCollection.Count > 0 Then
            Uzivatel1 = CType(UzivatelCollection(0), ObneDor.Fw.Data.tUzivatel)
            ciel.VlastnikZaznamu = Uzivatel1.Oid
        End If
        ciel.LogZmenilLogin = zdroj.LogZmenilLogin
        ciel.NotSetLogVytvorenie = True
    End Sub
    ''' <summary>
    ''' Each call returns a new source unit of work on the shared CrmDataLayer. The caller owns it.
    ''' </summary>
    Private Function GetUowZdroj() As CalvoBex.UnitOfWorkSun
        Dim oUows As CalvoBex.UnitOfWorkSun
        oUows = New CalvoBex.UnitOfWorkSun(CrmDataLayer)

        Return oUows
    End Function
    ''' <summary>
    ''' In Welnedor mode, links each imported activity to the tUloha of the task it belongs to by
    ''' setting SpolocnaUloha.
    ''' </summary>
    Private Sub importVeziebUlohaAktivita()
        Dim xcz As DevExpress.Xpo.XPCollection = New DevExpress.Xpo.XPCollection(crmuow, GetType(CalvoBex.ObneDor.CRM.Uloha))
        ' Pending changes on euow are committed before the walk starts.
        euow.CommitChanges()

        Dim xce As DevExpress.Xpo.XPCollection = New DevExpress.Xpo.XPCollection(euow, GetType(tUloha))
        Dim iPocet = xce.Count
        For Each uz As CalvoBex.ObneDor.CRM.Uloha In xcz
            ' The task and each activity of its history are matched by their shared Oids.
            ' Activities without a target row are skipped.
            Dim uc = euow.GetObjectByKey(Of tUloha)(GetOid(uz))
            For Each hu As CalvoBex.ObneDor.CRM.Aktivita In uz.Historia
                Dim tup As tUloha = euow.GetObjectByKey(Of tUloha)(GetOid(hu))
                If tup IsNot Nothing Then
                    ' All links set here are saved by the single commit after the loop.
                    tup.SpolocnaUloha = uc
                End If
            Next
        Next
        euow.CommitChanges()
    End Sub

End Class
