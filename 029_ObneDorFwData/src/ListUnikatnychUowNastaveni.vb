''' <summary>
''' Thread-safe kontajner pre <see cref="NastaveniaUnikatneUow"/>.
''' Slúži na evidenciu per-thread <see cref="UnitOfWorkSun"/> kontextov viazaných
''' na konkrétny <see cref="Threading.Thread"/>, resp. voliteľný <c>appDataKey</c>.
''' </summary>
''' <remarks>
''' <para>
''' Trieda je navrhnutá ako centrálny register životného cyklu UOW objektov pre riadiace komponenty,
''' napríklad job schedulery, background worker runtime alebo iné služby, ktoré udržiavajú
''' izolované transakčné prostredia oddelene per thread alebo aj per thread + AppDataKey.
''' </para>
''' <para>
''' Rozlíšenie prebieha podľa trojice
''' <c>threadID + ConnectionString + Rok</c>
''' pri volaní ID, alebo podľa inštančne priradeného
''' <c>OwnerThread + AppDataKey + ConnectionString + Rok</c> pri zachovaní detailnejšej správy threadov.
''' </para>
''' <para>
''' Všetky operácie nad vnútornou kolekciou sú serializované cez zámok, preto je kontajner
''' vhodný na bezpečné pridávanie, odoberanie a vyhľadávanie UOW objektov aj viacerými threadmi.
''' </para>
''' </remarks>
Public Class ListUnikatnychUowNastaveni
    ''' <summary>
    ''' Synchronizačný zámok pre thread-safe prístup k <see cref="items"/>.
    ''' </summary>
    Private ReadOnly zamok As New Object()

    ''' <summary>
    ''' Vnútorný zoznam evidovaných per-thread UOW nastavení.
    ''' Neodporúča sa ho meniť mimo metód tejto triedy bez synchronizácie.
    ''' </summary>
    Private ReadOnly items As New List(Of NastaveniaUnikatneUow)()

    ''' <summary>
    ''' Overí, či položka zodpovedá zadanému vlastníkovi threadu, kľúču aplikačných dát
    ''' a kombinácii connection string + rok.
    ''' </summary>
    ''' <param name="item">Kontrolovaná položka.</param>
    ''' <param name="ownerThread">Vlastnícky thread.</param>
    ''' <param name="appDataKey">Kľúč aplikačných dát.</param>
    ''' <param name="connectionString">Connection string logického kontextu.</param>
    ''' <param name="rok">Pracovný rok.</param>
    ''' <returns><c>True</c>, ak položka zodpovedá zadaným kritériám.</returns>
    Private Shared Function JeZhoda(
        ByVal item As NastaveniaUnikatneUow,
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String) As Boolean

        ' Thread and key match by reference only. A key must be the same instance that was
        ' stored, a value-type key boxed on a separate call never matches, and Nothing matches
        ' only Nothing. ConnectionString is compared ordinally, while Rok uses the VB =
        ' operator, which follows Option Compare.
        Return item IsNot Nothing AndAlso
               Object.ReferenceEquals(item.OwnerThread, ownerThread) AndAlso
               Object.ReferenceEquals(item.AppDataKey, appDataKey) AndAlso
               String.Equals(item.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
               item.Rok = rok
    End Function

    ''' <summary>
    ''' Zistí, či existuje nastavenie pre zadaný <c>ThreadId</c>, connection string a rok.
    ''' </summary>
    ''' <param name="threadID">Stabilný <see cref="Threading.Thread.ManagedThreadId"/>.</param>
    ''' <param name="connectionString">Hľadaný connection string logického kontextu.</param>
    ''' <param name="rok">Hľadaný pracovný rok.</param>
    ''' <returns><c>True</c>, ak nastavenie existuje.</returns>
    Public Function ZistiCiExistuje(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String) As Boolean

        SyncLock zamok
            ' Entries are not null-checked here. Every add in this class stores a newly
            ' created entry, so items holds no Nothing. An entry stored with a Nothing
            ' OwnerThread makes ThreadId throw, which fails the whole scan.
            Return items.Any(Function(x) x.ThreadId = threadID AndAlso
                                         String.Equals(x.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                                         x.Rok = rok)
        End SyncLock
    End Function

    ''' <summary>
    ''' Vráti <see cref="UnitOfWorkSun"/> pre zadaný <c>ThreadId</c>, connection string a rok.
    ''' </summary>
    ''' <param name="threadID">Stabilný <see cref="Threading.Thread.ManagedThreadId"/>.</param>
    ''' <param name="connectionString">Hľadaný connection string logického kontextu.</param>
    ''' <param name="rok">Hľadaný pracovný rok.</param>
    ''' <returns>Existujúci <see cref="UnitOfWorkSun"/> alebo <c>Nothing</c>.</returns>
    Public Function NajdiUow(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String) As UnitOfWorkSun

        SyncLock zamok
            ' The ID overloads ignore AppDataKey. With several keys on one thread for the same
            ' connection and year, the first added entry is returned.
            Dim nastavenia = items.FirstOrDefault(Function(x) x.ThreadId = threadID AndAlso
                                                      String.Equals(x.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                                                      x.Rok = rok)
            ' Returns Nothing when no entry matches. A found entry may hold a disposed UOW,
            ' because only VlozAleboVratExistujuci checks IsDisposed.
            Return nastavenia?.Uow
        End SyncLock
    End Function

    ''' <summary>
    ''' Vráti <see cref="UnitOfWorkSun"/> pre zadaný <see cref="Threading.Thread"/>
    ''' a voliteľný <c>appDataKey</c>, connection string a rok.
    ''' </summary>
    ''' <param name="ownerThread">Vlastnícky thread.</param>
    ''' <param name="appDataKey">Kľúč aplikačných dát.</param>
    ''' <param name="connectionString">Connection string logického kontextu.</param>
    ''' <param name="rok">Pracovný rok.</param>
    ''' <returns>Existujúci <see cref="UnitOfWorkSun"/> alebo <c>Nothing</c>.</returns>
    Public Function NajdiUow(
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String) As UnitOfWorkSun

        SyncLock zamok
            Dim nastavenia = items.FirstOrDefault(Function(x) JeZhoda(x, ownerThread, appDataKey, connectionString, rok))
            Return nastavenia?.Uow
        End SyncLock
    End Function

    ''' <summary>
    ''' Vráti celý evidenčný záznam <see cref="NastaveniaUnikatneUow"/> pre zadaný
    ''' <c>ThreadId</c>, connection string a rok.
    ''' </summary>
    ''' <param name="threadID">Stabilný <see cref="Threading.Thread.ManagedThreadId"/>.</param>
    ''' <param name="connectionString">Hľadaný connection string logického kontextu.</param>
    ''' <param name="rok">Hľadaný pracovný rok.</param>
    ''' <returns>Existujúci záznam alebo <c>Nothing</c>.</returns>
    Public Function Najdi(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String) As NastaveniaUnikatneUow

        SyncLock zamok
            ' Returns the whole entry, so the caller can read its OwnerThread and AppDataKey
            ' as well as the UOW.
            Return items.FirstOrDefault(Function(x) x.ThreadId = threadID AndAlso
                                                 String.Equals(x.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                                                 x.Rok = rok)
        End SyncLock
    End Function

    ''' <summary>
    ''' Odstráni nastavenie pre zadaný <c>ThreadId</c>, connection string a rok.
    ''' </summary>
    ''' <param name="threadID">Stabilný <see cref="Threading.Thread.ManagedThreadId"/>.</param>
    ''' <param name="connectionString">Connection string logického kontextu.</param>
    ''' <param name="rok">Pracovný rok.</param>
    Public Sub Odstran(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String)

        SyncLock zamok
            Dim cfg = items.FirstOrDefault(Function(x) x.ThreadId = threadID AndAlso
                                                String.Equals(x.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                                                x.Rok = rok)
            If cfg IsNot Nothing Then
                ' Only the first match is removed, and its UOW is not disposed here.
                items.Remove(cfg)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Odstráni nastavenie pre zadaný <see cref="Threading.Thread"/>,
    ''' voliteľný <c>appDataKey</c>, connection string a rok.
    ''' </summary>
    ''' <param name="ownerThread">Vlastnícky thread.</param>
    ''' <param name="appDataKey">Kľúč aplikačných dát.</param>
    ''' <param name="connectionString">Connection string logického kontextu.</param>
    ''' <param name="rok">Pracovný rok.</param>
    Public Sub Odstran(
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String)

        SyncLock zamok
            Dim cfg = items.FirstOrDefault(Function(x) JeZhoda(x, ownerThread, appDataKey, connectionString, rok))
            If cfg IsNot Nothing Then
                ' Only the first match is removed, and its UOW is not disposed here.
                items.Remove(cfg)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Vytvorí a pridá nový <see cref="NastaveniaUnikatneUow"/> pre aktuálny thread,
    ''' connection string a rok.
    ''' </summary>
    ''' <param name="threadID">Stabilný <see cref="Threading.Thread.ManagedThreadId"/>.</param>
    ''' <param name="connectionString">Connection string logického kontextu.</param>
    ''' <param name="rok">Pracovný rok.</param>
    ''' <param name="uow">Inštancia <see cref="UnitOfWorkSun"/>.</param>
    Public Sub Vytvor(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String,
        ByVal uow As UnitOfWorkSun)

        SyncLock zamok
            ' Always records the calling thread with no key. It adds without looking for an
            ' existing match, so a second call for the same thread, connection and year leaves
            ' two entries, and lookups return the earlier one.
            items.Add(New NastaveniaUnikatneUow(System.Threading.Thread.CurrentThread, Nothing, connectionString, rok, uow))
        End SyncLock
    End Sub

    ''' <summary>
    ''' Atomicky vráti existujúci <see cref="UnitOfWorkSun"/> alebo pridá nového kandidáta,
    ''' ak pre daný <see cref="Threading.Thread"/>, voliteľný
    ''' <c>appDataKey</c>, connection string a rok ešte neexistuje.
    ''' </summary>
    ''' <param name="ownerThread">Vlastnícky thread.</param>
    ''' <param name="appDataKey">Kľúč aplikačných dát.</param>
    ''' <param name="connectionString">Connection string logického kontextu.</param>
    ''' <param name="rok">Pracovný rok.</param>
    ''' <param name="kandidat">Nový <see cref="UnitOfWorkSun"/>, ktorý môže byť pridaný.</param>
    ''' <returns>Existujúci alebo právě pridaný <see cref="UnitOfWorkSun"/>.</returns>
    Public Function VlozAleboVratExistujuci(
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String,
        ByVal kandidat As UnitOfWorkSun) As UnitOfWorkSun

        SyncLock zamok
            ' Lookup, disposal check and add happen in one lock hold, so concurrent callers
            ' with the same thread, key, connection and year get one UOW.
            Dim existujuce = items.FirstOrDefault(Function(x) JeZhoda(x, ownerThread, appDataKey, connectionString, rok))
            If existujuce IsNot Nothing Then
                ' A disposed UOW counts as missing: its entry is dropped and kandidat takes
                ' its place.
                If Not existujuce.Uow.IsDisposed Then
                    ' In this case kandidat is not stored and stays with the caller.
                    Return existujuce.Uow
                Else
                    ' Only the record goes. The UOW is already disposed, and nothing else is
                    ' released here.
                    items.Remove(existujuce)
                End If

            End If

            ' kandidat must not be Nothing, because the IsDisposed check above reads Uow of
            ' every matched entry on later calls.
            items.Add(New NastaveniaUnikatneUow(ownerThread, appDataKey, connectionString, rok, kandidat))
            Return kandidat
        End SyncLock
    End Function

End Class
