''' <summary>
''' Thread-safe kontajner pre <see cref="ThreadNastavenie(Of T)"/> mapujuci objekt na konkretny
''' <see cref="Threading.Thread"/> a voliteľný <c>appDataKey</c>.
''' </summary>
''' <typeparam name="T">Priebežný typ evidovaných dátových objektov viazaných na thread.</typeparam>
''' <remarks>
''' <para>
''' Trieda je navrhnutá tak, aby centralizovane riadila životný cyklus per-thread kontextov,
''' najmä per-thread dátových objektov.
''' </para>
''' <para>
''' Použitie <c>appDataKey</c> je optimalizácia. Ak nie je zadaný, jeden <see cref="Threading.Thread"/>
''' je považovaný za vlastníka iba jedného záznamu. Ak je zadaný, ten istý thread môže vlastniť
''' viac záznamov rozlíšených týmto kľúčom.
''' </para>
''' <para>
''' Všetky operácie sú serializované cez zámok, takže zápis, mazanie a vyhľadávanie sú thread-safe.
''' </para>
''' </remarks>
Public Class ListNastaveniPoThreadeAAppData(Of T As XPObjectObneDor)

    ''' <summary>
    ''' Guards items; every public member takes this lock or delegates to one that does, so lookups,
    ''' adds and removals never overlap.
    ''' </summary>
    Private ReadOnly zamok As New Object()

    ''' <summary>
    ''' Entries stay in insertion order, so every FirstOrDefault lookup returns the oldest matching
    ''' entry.
    ''' </summary>
    Private ReadOnly items As New List(Of ThreadNastavenie(Of T))()

    ''' <summary>
    ''' Matches thread and key by reference identity, not by equality: two separate but equal key
    ''' objects, such as two boxed 5s, count as different keys, and a Nothing key matches only
    ''' Nothing. The connection string must match exactly, case-sensitively.
    ''' </summary>
    Private Shared Function JeZhoda(
        ByVal item As ThreadNastavenie(Of T),
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String) As Boolean

        Return item IsNot Nothing AndAlso
               Object.ReferenceEquals(item.OwnerThread, ownerThread) AndAlso
               Object.ReferenceEquals(item.AppDataKey, appDataKey) AndAlso
               String.Equals(item.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
               item.Rok = rok
    End Function

    ''' <summary>
    ''' Ignores AppDataKey, so it returns True when the thread owns a matching entry under any key,
    ''' Nothing included.
    ''' </summary>
    Public Function ZistiCiExistuje(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String) As Boolean

        SyncLock zamok
            Return items.Any(Function(x) x IsNot Nothing AndAlso
                                         x.ThreadId = threadID AndAlso
                                         String.Equals(x.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                                         x.Rok = rok)
        End SyncLock
    End Function

    Public Function ZistiCiExistuje(
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String) As Boolean

        ' Takes no lock itself because Najdi takes it.
        Return Najdi(ownerThread, appDataKey, connectionString, rok) IsNot Nothing
    End Function

    ''' <summary>
    ''' With several keys on one thread, this returns whichever of them was added first.
    ''' </summary>
    Public Function Najdi(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String) As ThreadNastavenie(Of T)

        SyncLock zamok
            Return items.FirstOrDefault(Function(x) x IsNot Nothing AndAlso
                                                 x.ThreadId = threadID AndAlso
                                                 String.Equals(x.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                                                 x.Rok = rok)
        End SyncLock
    End Function

    Public Function Najdi(
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String) As ThreadNastavenie(Of T)

        SyncLock zamok
            Return items.FirstOrDefault(Function(x) JeZhoda(x, ownerThread, appDataKey, connectionString, rok))
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes only the first match. Entries for the same thread under other keys stay in the list.
    ''' </summary>
    Public Sub Odstran(
        ByVal threadID As Integer,
        ByVal connectionString As String,
        ByVal rok As String)

        SyncLock zamok
            Dim item = items.FirstOrDefault(Function(x) x IsNot Nothing AndAlso
                                                     x.ThreadId = threadID AndAlso
                                                     String.Equals(x.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                                                     x.Rok = rok)
            If item IsNot Nothing Then
                items.Remove(item)
            End If
        End SyncLock
    End Sub

    Public Sub Odstran(
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String)

        SyncLock zamok
            Dim item = items.FirstOrDefault(Function(x) JeZhoda(x, ownerThread, appDataKey, connectionString, rok))
            If item IsNot Nothing Then
                items.Remove(item)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Adds nothing when the current thread already has an entry under a Nothing key for this
    ''' connection string and rok. In that case objekt is dropped.
    ''' </summary>
    Public Sub Vytvor(
        ByVal objekt As T,
        ByVal connectionString As String,
        ByVal rok As String)

        VytvorAkNeexistuje(objekt, System.Threading.Thread.CurrentThread, Nothing, connectionString, rok)
    End Sub

    ''' <summary>
    ''' The search and the add run under one lock, so two callers with the same thread, key,
    ''' connection string and rok still end up with one shared entry. If an entry exists, the passed
    ''' objekt is ignored.
    ''' </summary>
    Public Function VytvorAkNeexistuje(
        ByVal objekt As T,
        ByVal ownerThread As Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String) As ThreadNastavenie(Of T)

        SyncLock zamok
            Dim existujuci = items.FirstOrDefault(Function(x) JeZhoda(x, ownerThread, appDataKey, connectionString, rok))
            If existujuci IsNot Nothing Then
                Return existujuci
            End If

            Dim novy As New ThreadNastavenie(Of T)(objekt, ownerThread, appDataKey, connectionString, rok)
            items.Add(novy)
            Return novy
        End SyncLock
    End Function

    ''' <summary>
    ''' Flags entries of every thread and key for this connection string and rok. Only the flag is
    ''' set here. The owner later clears it through ZoberPoziadavkuNaReset, which reads and resets
    ''' it atomically, so a request is consumed once.
    ''' </summary>
    Public Sub OznacVsetkyNaReset(ByVal connectionString As String, ByVal rok As String)
        SyncLock zamok
            For Each cfg In items
                If cfg IsNot Nothing AndAlso
                   String.Equals(cfg.ConnectionString, connectionString, StringComparison.Ordinal) AndAlso
                   cfg.Rok = rok Then
                    cfg.OznacNaReset()
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Returns a new list holding the same entry references. Callers can iterate it without the
    ''' lock while other threads add or remove entries.
    ''' </summary>
    Public Function Kopia() As List(Of ThreadNastavenie(Of T))
        SyncLock zamok
            Return New List(Of ThreadNastavenie(Of T))(items)
        End SyncLock
    End Function

    Public Function BezpecnyPocet() As Integer
        SyncLock zamok
            Return items.Count
        End SyncLock
    End Function

    ''' <summary>
    ''' Goes through BezpecnyPocet, so reading Count also takes the lock.
    ''' </summary>
    Public ReadOnly Property Count As Integer
        Get
            Return BezpecnyPocet()
        End Get
    End Property

End Class
