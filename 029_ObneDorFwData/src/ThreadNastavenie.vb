''' <summary>
''' Nastavenie a evidencia konkretneho dátového objektu viazaného na jeden systémový
''' <see cref="Threading.Thread"/> a voliteľne aj na konkrétny <c>appDataKey</c>.
''' </summary>
''' <typeparam name="T">Priebežný typ evidovaného dátového objektu.</typeparam>
''' <remarks>
''' <para>
''' Trieda slúži ako detailná jednotka pre <see cref="ListNastaveniPoThreadeAAppData(Of T)"/>.
''' </para>
''' <para>
''' Kombinácia <c>thread + appDataKey</c> umožňuje udržiavať viac rozlíšených dátových objektov
''' v rámci jedného threadu bez použitia ThreadLocal alebo ThreadStatic.
''' </para>
''' <para>
''' Use-case pre <c>appDataKey</c>:
''' napríklad jeden thread môže držať viac kontextov pre rôzne entity alebo pracovné scenáre
''' a každý z nich rozlíši vlastným kľúčom.
''' </para>
''' <para>
''' Nastavenie podporuje jednoduchý synchronizovaný reset cez metódu
''' <see cref="OznacNaReset"/> a <see cref="ZoberPoziadavkuNaReset"/>.
''' Samotný obsluhný kód môže cez tieto metódy signalizovať, že dátové objekty
''' viazané na konkrétny thread majú byť resetované.
''' </para>
''' </remarks>
Public Class ThreadNastavenie(Of T As XPObjectObneDor)

    ''' <summary>
    ''' The reset flag is kept as an Integer, 1 for set and 0 for clear, because
    ''' Interlocked.Exchange has no Boolean overload.
    ''' </summary>
    Private _trebaReset As Integer

    Public ReadOnly Property Objekt As T

    ''' <summary>
    ''' Vlastnícky thread tohto nastavenia.
    ''' </summary>
    Public ReadOnly Property OwnerThread As System.Threading.Thread

    ''' <summary>
    ''' Kľúč aplikačných dát rozlišujúci viac nastavení v rámci jedného threadu.
    ''' Môže byť <c>Nothing</c>, ak nepotrebujeme alternatívu.
    ''' </summary>
    Public ReadOnly Property AppDataKey As Object

    ''' <summary>
    ''' Stabilný ID threadu odvodené z <see cref="OwnerThread"/>.
    ''' </summary>
    Public ReadOnly Property ThreadId As Integer
        Get
            ' Read through OwnerThread on every call, so an entry created with a Nothing
            ' thread throws here. The list's ID overloads call this for every entry they scan.
            Return OwnerThread.ManagedThreadId
        End Get
    End Property

    Public ReadOnly Property ConnectionString As String

    Public ReadOnly Property Rok As String

    ''' <summary>
    ''' Vytvorí nastavenie priradené k aktuálnemu threadu bez rozliešenia <c>appDataKey</c>.
    ''' </summary>
    Public Sub New(
        ByVal obj As T,
        ByVal connStr As String,
        ByVal rok As String)

        ' Captures the thread running the constructor, not the thread that later uses the
        ' object.
        Me.New(obj, System.Threading.Thread.CurrentThread, Nothing, connStr, rok)
    End Sub

    ''' <summary>
    ''' Vytvorí nastavenie priradené ku konkrétnemu threadu a voliteľnému <c>appDataKey</c>.
    ''' </summary>
    Public Sub New(
        ByVal obj As T,
        ByVal ownerThread As System.Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connStr As String,
        ByVal rok As String)

        _Objekt = obj
        _OwnerThread = ownerThread
        _AppDataKey = appDataKey
        _ConnectionString = connStr
        _Rok = rok
    End Sub

    ''' <summary>
    ''' Indikuje, či je potrebné nastavenie alebo na ňom viazané dátové objekty
    ''' zresetovať pri najbližšom spracovaní.
    ''' </summary>
    Public Property TrebaReset As Boolean
        Get
            ' Volatile read, so a flag set by another thread is seen without taking a lock.
            Return Threading.Volatile.Read(_trebaReset) <> 0
        End Get
        Set(ByVal value As Boolean)
            Threading.Interlocked.Exchange(_trebaReset, If(value, 1, 0))
        End Set
    End Property

    ''' <summary>
    ''' Označí nastavenie na reset.
    ''' </summary>
    Public Sub OznacNaReset()
        Threading.Interlocked.Exchange(_trebaReset, 1)
    End Sub

    ''' <summary>
    ''' Atomicky zoberie požiadavku na reset a vynuluje ju.
    ''' </summary>
    Public Function ZoberPoziadavkuNaReset() As Boolean
        ' Reads and clears in one step. If several threads call this after one OznacNaReset,
        ' only one of them gets True. A flag set again right after the clear survives for the
        ' next call.
        Return Threading.Interlocked.Exchange(_trebaReset, 0) = 1
    End Function

End Class
