Imports System.Collections.Concurrent
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Text
Imports System.Threading
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

''' <summary>
''' Asynchronny zapisovac AuditLog zaznamov do DB. Plne dekupluje zapis auditu
''' od hlavnej obchodnej operacie - caller iba odovzda zaznam tomuto prvku a
''' ten ho vlastnym vlaknom a samostatnym <see cref="UnitOfWorkSun"/> zapise
''' do databazy. Hlavne vypocty a pracovne vlakna tak nie su spomalovane
''' zapismi do auditu.
''' <para>
''' Zapisy sa ukladaju do zoznamu <see cref="AuditLogZaznam"/> a su
''' zapisane v skupinach. Nevybavene zaznamy sa nezmazu dokym nie su
''' zapisane do DB (alebo do nudzoveho suboru). Toto zabezpecuje volanie 
''' <see cref="Flush(Integer)"/> a metoda <see cref="Dispose"/>.
''' </para>
''' <para>
''' Priklad pouzitia: V pracovnom vlakne vytvorim novy <see cref="AuditLogZaznam"/> a priradim
''' parameter <see cref="AuditLogZaznam.TypAuditLogu"/>.
''' Potom volam <see cref="Pridaj(AuditLogZaznam)"/>, ktore vlozi zaznam do zoznamu a vrati flow control
''' caller-ovi. <see cref="AuditLogZapisovac"/> drzi vlastny thread-safe zoznam zaznamov,
''' vlastne vlakno a vlastny <see cref="UnitOfWorkSun"/>, teda si neprekaza transakciu s hlavnym threadom.
''' </para>
''' </summary>
''' <remarks>
''' Pri nahlom ukonceni procesu (napr. kill procesu) sa nezabezpecia zaznamy,
''' ktore nebolo cas ulozit do DB ani do nudzoveho suboru.
''' </remarks>
Public Class AuditLogZapisovac
  Implements IDisposable

  ''' <summary>
  ''' Maximalny pocet zaznamov zapisovanych naraz v jednej transakcii
  ''' </summary>
  Public Const MaxDavka As Integer = 500

  ''' <summary>
  ''' Maximalny pocet zaznamov vo fronte. Pri preplneni blokuje caller
  ''' na <see cref="Pridaj(AuditLogZaznam)"/> dokym zapisovacie vlakno neuvolni miesto.
  ''' </summary>
  Public Const KapacitaFronty As Integer = 100000

  ''' <summary>
  '''  Maximalny pocet pokusov o ulozenie zaznamov z fronty do DB
  ''' </summary>
  ''' <remarks>
  ''' S kazdym pokusom sa predlzuje cakanie (sleep)
  ''' </remarks>
  Private Const MaxPokusov As Integer = 3

  ''' <summary>
  ''' Used to resolve the fallback file name and to set up each unit of work.
  ''' </summary>
  Private ReadOnly oAplikaciaData As AplikaciaData
  Private ReadOnly ConnectString As String
  Private ReadOnly VlastnyDataLayer As Boolean
  ''' <summary>
  ''' Bounded queue; Add blocks the caller once KapacitaFronty records are waiting.
  ''' </summary>
  Private ReadOnly Fronta As New BlockingCollection(Of AuditLogZaznam)(KapacitaFronty)
  ''' <summary>
  ''' Holds every record not yet saved to the DB or a fallback file, keyed by AuditOid. A record
  ''' leaves it only through OznacVybavene, so it decides what still has to be written.
  ''' </summary>
  Private ReadOnly NevybaveneZaznamy As New ConcurrentDictionary(Of Guid, AuditLogZaznam)
  ' Cela cesta -> Paralelny zapis moze sposobit nepredvidatelny vysledok
  Private ReadOnly NudzovySuborZamok As New Object
  Private ReadOnly Vlakno As Thread
  ' Signal pre vlakno, ze sa ziada zapis aj pri malej davke (pod MaxDavka),
  ' napriklad pri explicitnom Flush alebo pri Dispose
  Private ReadOnly VynutitZapis As New ManualResetEventSlim(False)
  Private DataLayer As IDataLayerSun
  ''' <summary>
  ''' Mirrors the number of entries in NevybaveneZaznamy; Flush and Dispose read this value.
  ''' </summary>
  Private _nevybavene As Integer ' volatile, citaj cez System.Threading.Volatile.Read
  Private _pocetZapisanych As Long ' volatile, zapisuj cez System.Threading.Interlocked
  Private _pocetChyb As Integer ' volatile, zapisuj cez System.Threading.Interlocked
  Private _pocetNudzovych As Integer ' volatile, zapisuj cez System.Threading.Interlocked
  ''' <summary>
  ''' Changed only by Interlocked.Exchange in Dispose, so the shutdown runs once.
  ''' </summary>
  Private disposed As Integer ' 0 = bezi, 1 = spusta sa uzavretie

  ''' <summary>
  ''' Maximalny cas cakania na doplnenie davky pred zapisom, default 2 sek.
  ''' </summary>
  Public Shared MaxCakanie As TimeSpan = TimeSpan.FromSeconds(2)

  ''' <summary>
  ''' Zakladny cas cakania v ms medzi opakovanymi pokusmi o zapis
  ''' </summary>
  Public Shared BackoffMs As Integer = 1000

  ''' <summary>
  ''' Ako dlho caka Dispose na dokoncenie bezneho zapisovania; default 15 sek.
  ''' </summary>
  ''' <remarks>
  ''' Static aby bolo mozne menit pred spustenim v nejakej bootstrap inicializacii.
  ''' </remarks>
  Public Shared DisposeCakanie As TimeSpan = TimeSpan.FromSeconds(15)

  Public ReadOnly Property Nevybavene As Integer
    Get
      Return Volatile.Read(_nevybavene)
    End Get
  End Property

  Public ReadOnly Property PocetZapisanych As Long
    Get
      Return Interlocked.Read(_pocetZapisanych)
    End Get
  End Property

  Public ReadOnly Property PocetChyb As Integer
    Get
      Return Volatile.Read(_pocetChyb)
    End Get
  End Property

  Public ReadOnly Property Bezi As Boolean
    Get
      Return (Vlakno IsNot Nothing) AndAlso Vlakno.IsAlive
    End Get
  End Property

  Public ReadOnly Property PocetNudzovych As Integer
    Get
      Return Volatile.Read(_pocetNudzovych)
    End Get
  End Property

  Public Property PoslednaChyba As Exception

  Private _nudzovyAdresar As String
  Private _nudzovyZaloznyAdresar As String
  Private _poslednyNudzovySubor As String

  ''' <summary>
  ''' Priecinok do ktoreho sa zapisuju auditne zaznamy, ktore sa nepodarilo zapísať do DB.
  ''' Predvoleny koren je <c>%LOCALAPPDATA%\ObneDor\EcoSun\AuditLog</c>.</summary>
  Public Property NudzovyAdresar As String
    Get
      If String.IsNullOrEmpty(_nudzovyAdresar) Then
        _nudzovyAdresar = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ObneDor", "EcoSun", "AuditLog")
      End If
      Return _nudzovyAdresar
    End Get
    Set(value As String)
      _nudzovyAdresar = value
    End Set
  End Property

  ''' <summary>
  ''' Zalozny adresar pouzivany v pripade ak korenovy nie je pristupny, resp. docasny adresar pouzivatela.
  ''' Predvoleny koren je <c>%TEMP%\ObneDor\EcoSun\AuditLog</c>.
  ''' </summary>
  Public Property NudzovyZaloznyAdresar As String
    Get
      If String.IsNullOrEmpty(_nudzovyZaloznyAdresar) Then
        _nudzovyZaloznyAdresar = Path.Combine(Path.GetTempPath(), "ObneDor", "EcoSun", "AuditLog")
      End If
      Return _nudzovyZaloznyAdresar
    End Get
    Set(value As String)
      _nudzovyZaloznyAdresar = value
    End Set
  End Property

  Public ReadOnly Property NudzovySubor As String
    Get
      ' After a fallback write this is the file actually used, which may be in the backup
      ' folder.
      If Not String.IsNullOrEmpty(_poslednyNudzovySubor) Then Return _poslednyNudzovySubor
      Return CestaNudzovehoSuboru(NudzovyAdresar)
    End Get
  End Property

  ''' <summary>
  ''' Named after the database, e.g. "Firma" gives &lt;adresar&gt;\Firma_nezapisane.jsonl. Falls
  ''' back to "auditlog" if the database name cannot be read.
  ''' </summary>
  Private Function CestaNudzovehoSuboru(adresar As String) As String
    Dim Nazvsubora As String = "auditlog"
    Try
      Nazvsubora = oAplikaciaData.DefaultDataLayerSun.ConnectionSun.Database
    Catch
    End Try
    Return Path.Combine(adresar, Nazvsubora & "_nezapisane.jsonl")
  End Function

  ''' <summary>
  ''' Vytvori zapisovac s vlastnym data layerom postaveným na connect stringu.
  ''' </summary>
  ''' <param name="pAplikaciaData">Podkladove data aplikácie.</param>
  ''' <param name="pConnectString">Connect string pre data layer, predvolene <see cref="SpolocneAppData.ConnectStringSun"/>.</param>
  ''' <remarks>
  ''' Odporúča sa pre dlhodobú prevádzku, nezávisí od existujúceho data layeru
  ''' </remarks>
  Public Sub New(pAplikaciaData As AplikaciaData, Optional pConnectString As String = Nothing)
    oAplikaciaData = pAplikaciaData
    ' Only Nothing selects ConnectStringSun; an explicit empty string is kept and rejected
    ' below.
    ConnectString = If(pConnectString, pAplikaciaData.SpolocneAppData.ConnectStringSun)
    If String.IsNullOrEmpty(ConnectString) Then
      Throw New InvalidOperationException("AuditLogZapisovac: chýba connection string")
    End If
    VlastnyDataLayer = True
    ' The data layer exists before the thread starts. VlastnyDataLayer marks it as owned, so
    ' ObnovDataLayer may dispose it.
    DataLayer = VytvorDataLayer()
    Vlakno = SpustVlakno()
  End Sub

  ''' <summary>
  ''' Vytvori zapisovac pouzivajuci existujuci data layer.
  ''' </summary>
  ''' <param name="pAplikaciaData">Podkladove data aplikacie.</param>
  ''' <param name="pDataLayer">Data layer pouzity pre zapis.</param>
  Public Sub New(pAplikaciaData As AplikaciaData, pDataLayer As IDataLayerSun)
    If pDataLayer Is Nothing Then Throw New ArgumentNullException(NameOf(pDataLayer))
    oAplikaciaData = pAplikaciaData
    VlastnyDataLayer = False
    DataLayer = pDataLayer
    Vlakno = SpustVlakno()
  End Sub

  Private Function SpustVlakno() As Thread
    ' The thread is a background thread and does not keep the process alive. Without this
    ' handler, queued records would be lost on a normal exit.
    AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf ProcessExit
    Dim v As New Thread(AddressOf Slucka) With {
      .IsBackground = True,
      .Name = "AuditLogZapisovac"
    }
    v.Start()
    Return v
  End Function

  Private Function VytvorDataLayer() As IDataLayerSun
    Dim DataStore As IDataStore
    ' SchemaAlreadyExists: the audit tables must already exist in the target database.
    DataStore = XpoDefault.GetConnectionProvider(ConnectString, AutoCreateOption.SchemaAlreadyExists)
    Return New SimpleDataLayerSun(oAplikaciaData.DictionarySun, DataStore)
  End Function

  ''' <summary>
  ''' Prida zaznam do fronty. Pri preplneni fronty je blokovane dokym
  ''' vlakno zapisovaca neuvolni miesto. Po uzavreti fronty sa zaznam zabezpeci priamo.
  ''' </summary>
  Public Sub Pridaj(zaznam As AuditLogZaznam)
    If zaznam Is Nothing Then Return
    ' The key must be fixed before TryAdd. A second add with the same AuditOid is dropped here
    ' and never queued twice.
    zaznam.ZabezpecAuditOid()
    If Not NevybaveneZaznamy.TryAdd(zaznam.AuditOid, zaznam) Then
      Return
    End If
    ' Counted before the record is queued, so the writer thread cannot mark it done and
    ' decrement first.
    Interlocked.Increment(_nevybavene)
    If Volatile.Read(disposed) = 0 AndAlso Not Fronta.IsAddingCompleted Then
      ' Normalna cesta - vlakno fronty je spustene a zaznamy sa preberaju asynchronne
      Try
        Fronta.Add(zaznam)
        Return
      Catch ex As InvalidOperationException
        ' Fronta bola uzavreta medzi kontrolou a pridanim - zaznam sa zabezpeci nizsie
      End Try
    End If

    '---- Uzavreta cesta - fronta je uzavreta alebo sa zapisovac prave uzatvara

    Dim z As New List(Of AuditLogZaznam)() From {zaznam}

    ' While the thread still runs it owns the data layer, so this record goes only to the
    ' fallback file.
    If Bezi Then
      ' Vlakno este bezi a pouziva data layer - zaznam sa ulozi do nudzoveho suboru
      If Not ZapisDoNudzovehoSuboru(z) Then
        ZapisChybu(PoslednaChyba, "Záznam pridaný po uzavretí fronty sa nepodarilo zabezpečiť")
      End If
    Else
      ' Vlakno uz nebezi - zapis synchronne a potom uvolni data layer
      If Not ZapisDavku(z) Then
        ZapisChybu(PoslednaChyba, "Záznam pridaný po uzavretí fronty sa nepodarilo zabezpečiť")
      End If
      ' Releases the owned data layer after the synchronous write; the next write creates a new
      ' one.
      ObnovDataLayer()
    End If
  End Sub

  Public Sub Pridaj(zaznamy As IEnumerable(Of AuditLogZaznam))
    If zaznamy Is Nothing Then Return
    For Each z In zaznamy
      Pridaj(z)
    Next
  End Sub

  ''' <summary>
  ''' Vynuti zapis a pocka kym su vsetky nevybavene zaznamy zapisane, vlakno skonci alebo uplynie timeout.
  ''' </summary>
  Public Function Flush(Optional timeoutMs As Integer = 10000) As Boolean
    ' Polls every 20 ms. Returns False on timeout or if the thread has stopped, even when
    ' records remain.
    If Nevybavene = 0 Then Return True
    VynutitZapis.Set()
    Dim timer = Stopwatch.StartNew()
    While Nevybavene > 0
      If Not Bezi Then Return False
      If timer.ElapsedMilliseconds >= timeoutMs Then Return False
      Thread.Sleep(20)
    End While
    Return True
  End Function

  Private Sub Slucka()
    Dim davka As New List(Of AuditLogZaznam)(MaxDavka)
    Dim zaznam As AuditLogZaznam = Nothing
    Try
      ' A timeout of -1 waits indefinitely. The call returns False only after CompleteAdding and
      ' an empty queue, which ends the loop.
      While Fronta.TryTake(zaznam, -1)
        davka.Clear()
        davka.Add(zaznam)

        Dim timer = Stopwatch.StartNew()
        Dim dalsi As AuditLogZaznam = Nothing
        'Cakaj na dalsie zaznamy kym nie je plna davka, neuplynie coalescing okno alebo sa nevynuti zapis
        While davka.Count < MaxDavka AndAlso
              timer.Elapsed < MaxCakanie AndAlso
              Not VynutitZapis.IsSet AndAlso
              Fronta.TryTake(dalsi, 50)
          davka.Add(dalsi)
        End While
        'non blocking - ak nieco je tak dopln
        While davka.Count < MaxDavka AndAlso Fronta.TryTake(dalsi)
          davka.Add(dalsi)
        End While
        ' Zapis zaznamy; kym sa nepodari, zostavaju v zozname nevybavenych
        While Not ZapisDavku(davka)
          ' ZapisDavku fails only if the DB and both files fail. The batch is retried until it
          ' succeeds, and its records stay pending meanwhile. With the defaults the pause is
          ' max(1000, 1000*3*3) = 9000 ms.
          Thread.Sleep(Math.Max(1000, BackoffMs * MaxPokusov * MaxPokusov))
        End While
        davka.Clear()
        ' Pre buduce pocuvanie na vynuteny zapis
        If Fronta.Count = 0 Then VynutitZapis.Reset()
      End While
    Catch ex As Exception
      ' Closing the queue sends later Pridaj calls to the synchronous path. The current batch is
      ' kept; any of its records already saved are filtered out by ZapisDavku.
      ZapisChybu(ex, "Vlákno zapisovača skončilo neočakávanou chybou; ďalšie záznamy sa zapíšu synchrónne")
      Fronta.CompleteAdding()
      Dim zvysok As AuditLogZaznam = Nothing
      While Fronta.TryTake(zvysok)
        davka.Add(zvysok)
      End While
      If davka.Count > 0 Then
        ZapisDavku(davka)
        davka.Clear()
      End If
    Finally
      ' The data layer is released only during shutdown; otherwise the synchronous path in
      ' Pridaj still uses it.
      If Volatile.Read(disposed) <> 0 Then ObnovDataLayer()
    End Try
  End Sub

  ''' <summary>
  ''' Up to MaxPokusov DB attempts, then the fallback file. Returns True once every record is in
  ''' the DB or a file. With the defaults it waits 1 s and then 4 s between attempts.
  ''' </summary>
  Private Function ZapisDavku(davka As List(Of AuditLogZaznam)) As Boolean
    Dim pokus = 0
    Do
      ' Recomputed on each attempt, so records saved elsewhere in the meantime are not written
      ' again.
      Dim nezapisane As List(Of AuditLogZaznam) = NevybaveneZDavky(davka)
      If nezapisane.Count = 0 Then
        ' Nic na zapisanie, uz boli zapisane alebo odstranene
        Return True
      End If

      Try
        If DataLayer Is Nothing Then DataLayer = VytvorDataLayer()
        Dim zapisaneSaObjekty As Integer
        Using Uow As New UnitOfWorkSun(DataLayer)
          Uow.AplikaciaData = oAplikaciaData
          Uow.WriteLog = False
          For Each zaznam In nezapisane
            ' An earlier attempt may have committed before failing. Records already in the DB
            ' are skipped so they are not inserted twice.
            If pokus > 0 AndAlso Uow.GetObjectByKey(zaznam.TypAuditLogu, zaznam.AuditOid) IsNot Nothing Then
              Continue For
            End If
            Dim al As tAuditLog
            ' TypAuditLogu must be a tAuditLog type with a constructor taking the session;
            ' otherwise the attempt fails and counts as an error.
            al = CType(Activator.CreateInstance(zaznam.TypAuditLogu, Uow), tAuditLog)
            zaznam.NaplnAuditLog(al)
          Next
          ' If every record already existed, nothing is committed, but the batch is still marked
          ' done.
          If Uow.GetObjectsToSave().Count > 0 Then
            Uow.CommitChanges()
          End If
        End Using
        ' Vsetky z davky zapisane
        zapisaneSaObjekty = OznacVybavene(nezapisane)

        Interlocked.Add(_pocetZapisanych, zapisaneSaObjekty)
        Return True
      Catch ex As Exception
        pokus += 1
        PoslednaChyba = ex
        Interlocked.Increment(_pocetChyb)
        If pokus >= MaxPokusov Then
          If ZapisDoNudzovehoSuboru(nezapisane) Then
            ZapisChybu(ex, $"Dávku {nezapisane.Count} záznamov sa nepodarilo zapísať do DB, uložená do {NudzovySubor}")
            Return True
          End If
          ZapisChybu(ex, $"Dávku {nezapisane.Count} záznamov sa nepodarilo zapísať do DB ani do núdzového súboru")
          Return False
        End If
        ' backoff - uvolnit zdroje
        Thread.Sleep(BackoffMs * pokus * pokus)
        ' Zahod DataLayer, pri dalsom pokuse sa vytvori novy
        ObnovDataLayer()
      End Try
    Loop
  End Function

  ''' <summary>
  ''' Vrati zo zoznamu zaznamov tie, ktore este nie su zapisane, a teda sa maju zapisat.
  ''' </summary>
  Private Function NevybaveneZDavky(davka As IEnumerable(Of AuditLogZaznam)) As List(Of AuditLogZaznam)
    Dim vyber As New List(Of AuditLogZaznam)()
    For Each zaznam In davka
      If zaznam Is Nothing Then Continue For
      zaznam.ZabezpecAuditOid()
      If NevybaveneZaznamy.ContainsKey(zaznam.AuditOid) Then
        vyber.Add(zaznam)
      End If
    Next
    Return vyber
  End Function

  ''' <summary>
  ''' Odstrani zaznamy z <see cref="NevybaveneZaznamy"/>, znizi <see cref="Nevybavene"/> a vrati pocet odstranenych.
  ''' </summary>
  Private Function OznacVybavene(davka As IEnumerable(Of AuditLogZaznam)) As Integer
    Dim pocet = 0
    For Each zaznam In davka
      Dim ignorujeme As AuditLogZaznam = Nothing
      If zaznam IsNot Nothing AndAlso NevybaveneZaznamy.TryRemove(zaznam.AuditOid, ignorujeme) Then
        pocet += 1
      End If
    Next
    If pocet > 0 Then
      ' One atomic update per batch keeps Nevybavene in step with the dictionary.
      Interlocked.Add(_nevybavene, -pocet)
    End If
    Return pocet
  End Function

  ''' <summary>
  ''' Nuluje vlastny DataLayer, datalayer sa pripadne obnovi pri dalsom pouziti.
  ''' </summary>
  Private Sub ObnovDataLayer()
    If Not VlastnyDataLayer Then
      ' pouzity externy DataLayer, nenulujeme ho
      Return
    End If

    Try
      DataLayer?.Dispose()
    Catch ' zbytocna chyba
    End Try
    DataLayer = Nothing
  End Sub

  Private Function ZapisDoNudzovehoSuboru(davka As IEnumerable(Of AuditLogZaznam)) As Boolean
    Dim vyber As List(Of AuditLogZaznam) = NevybaveneZDavky(davka)
    If vyber.Count = 0 Then Return True

    ' Serializes all writers of the fallback files. The list is checked again because another
    ' thread may have saved the same records while this one waited for the lock.
    SyncLock NudzovySuborZamok
      ' Medzicasom mohla zaznamy zapisat ina davka
      vyber = NevybaveneZDavky(vyber)
      If vyber.Count = 0 Then Return True

      Dim primarnySubor = CestaNudzovehoSuboru(NudzovyAdresar)
      If ZapisNudzovySubor(primarnySubor, vyber) Then Return True

      Dim zaloznySubor = CestaNudzovehoSuboru(NudzovyZaloznyAdresar)
      ' The backup folder is tried only if it yields a different path, so one failing file is
      ' not tried twice.
      If Not String.Equals(primarnySubor, zaloznySubor, StringComparison.OrdinalIgnoreCase) AndAlso
         ZapisNudzovySubor(zaloznySubor, vyber) Then
        Return True
      End If

      Return False
    End SyncLock
  End Function

  Private Function ZapisNudzovySubor(subor As String, davka As List(Of AuditLogZaznam)) As Boolean
    Try
      Directory.CreateDirectory(Path.GetDirectoryName(subor))
      ' Appends with UTF-8, one JSON line per record.
      Using sw As New StreamWriter(subor, True, Encoding.UTF8)
        For Each zaznam In davka
          sw.WriteLine(zaznam.DoJson())
        Next
      End Using
      ' Records are marked done only after the writer has closed without error.
      _poslednyNudzovySubor = subor
      Dim pocet As Integer = OznacVybavene(davka)
      Interlocked.Add(_pocetNudzovych, pocet)
      Return True
    Catch ex As Exception
      PoslednaChyba = ex
      ZapisChybu(ex, "Zlyhal aj zápis do núdzového súboru")
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Zapíše chybu do chybového logu aplikácie.
  ''' formát : timestamp AuditLogZapisovac: text, nový riadok, výnimka, prázdny riadok
  ''' </summary>
  ''' <param name="ex">Výnimka; ak chýba, zapíše sa výnimka s textom.</param>
  ''' <param name="text">Popis chyby.</param>
  Private Sub ZapisChybu([ex] As Exception, text As String)
    Try
      ' Errors while logging are swallowed, so logging a failure can never throw on the writer
      ' thread.
      File.AppendAllText(GlobalDataError.ErrorLogFile, $"{Now:d.M.yyyy HH:mm:ss} AuditLogZapisovac: {text}{vbCrLf}{If([ex], New Exception(text))}{vbCrLf}{vbCrLf}")
    Catch
    End Try
  End Sub

  Private Sub ProcessExit(sender As Object, e As EventArgs)
    Dispose()
  End Sub

  ''' <summary>
  ''' Order matters: close the queue, force an immediate write, wait for the thread, then save
  ''' what remains to a file.
  ''' </summary>
  Public Sub Dispose() Implements IDisposable.Dispose
    ' prepne stav z 0 (bezi) na 1 (sa vypina)
    If Interlocked.Exchange(disposed, 1) <> 0 Then Return
    ' Also prevents a second Dispose at process exit.
    RemoveHandler AppDomain.CurrentDomain.ProcessExit, AddressOf ProcessExit

    ' Dalsie zaznamy sa v Pridaj uz nezaradia do fronty
    Fronta.CompleteAdding()

    ' Vlakno prestane cakat na doplnenie davky a hned zapise
    VynutitZapis.Set()

    ' Caka sa na vlakno
    Dim joined As Boolean = True
    If Vlakno IsNot Nothing AndAlso Not Thread.CurrentThread Is Vlakno Then
      ' Ak sa Dispose vola z vlakna zapisovaca, nesmie cakat samo na seba
      joined = Vlakno.Join(DisposeCakanie)
    End If

    If Nevybavene > 0 Then
      ' Copied first, because a thread that did not stop may still be removing entries.
      Dim zostavajuce = New List(Of AuditLogZaznam)(NevybaveneZaznamy.Values)
      If ZapisDoNudzovehoSuboru(zostavajuce) Then
        Dim vyjimka As Exception = If(joined, New Exception("Pracovné vlákno skončilo s nevybavenými záznamami."), New TimeoutException("Pracovné vlákno sa neskončilo v limite."))
        ZapisChybu(vyjimka, $"Pri Dispose bolo {zostavajuce.Count} záznamov uložených do {NudzovySubor}")
      Else
        ZapisChybu(PoslednaChyba, $"Pri Dispose ostáva {Nevybavene} nezabezpečených auditných záznamov")
      End If
    End If

    ' If the thread is still running, its data layer is left in place.
    If Not Bezi Then ObnovDataLayer()
  End Sub
End Class
