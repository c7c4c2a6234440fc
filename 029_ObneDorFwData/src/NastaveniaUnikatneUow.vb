''' <summary>
''' Nastavenie a evidencia konkrétneho <see cref="UnitOfWorkSun"/> patriaceho ku jednému
''' systémovému <see cref="Threading.Thread"/> a logickému kontextu databázy.
''' </summary>
''' <remarks>
''' <para>
''' Trieda slúži ako detailná jednotka evidencie pre <see cref="ListUnikatnychUowNastaveni"/>.
''' </para>
''' <para>
''' Cieľom je, aby sa UOW pre daný stream práce viazal nielen na konkrétny thread, ale aj na
''' konkrétny <c>ConnectionString</c> a pracovný <c>rok</c>. Týmto spôsobom je možné bezpečne
''' udržiavať viac oddelených transakčných kontextov paralelne v rámci jedného threadu.
''' </para>
''' <para>
''' Taktiež je možné použiť na udržiavanie <c>UOW</c> per <c>thread</c> alebo aj per
''' <c>thread + appDataKey</c>.
''' </para>
''' </remarks>
Public Class NastaveniaUnikatneUow
    ''' <summary>
    ''' Vlastník tohto <see cref="UnitOfWorkSun"/>.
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
            ' Derived from OwnerThread on every read, so an entry built with a Nothing thread
            ' throws here. The list's ID-based lookups read this for each entry they scan.
            Return OwnerThread.ManagedThreadId
        End Get
    End Property

    ''' <summary>
    ''' Connection string logického kontextu, pre ktorý je tento <see cref="UnitOfWorkSun"/> určený.
    ''' </summary>
    Public ReadOnly Property ConnectionString As String

    ''' <summary>
    ''' Pracovný rok logického kontextu, pre ktorý je tento <see cref="UnitOfWorkSun"/> určený.
    ''' </summary>
    Public ReadOnly Property Rok As String

    ''' <summary>
    ''' Konkrétny unit of work priradený k vlastníkovi threadu, voliteľnému
    ''' <c>appDataKey</c>, connection stringu a roku.
    ''' </summary>
    Public ReadOnly Property Uow As UnitOfWorkSun

    ''' <summary>
    ''' Vytvorí nový evidenčný záznam pre priradenie <see cref="UnitOfWorkSun"/> k danému
    ''' threadu, voliteľnému <c>appDataKey</c>, connection stringu a roku.
    ''' </summary>
    ''' <param name="ownerThread">Vlastnícky thread.</param>
    ''' <param name="appDataKey">Kľúč aplikačných dát.</param>
    ''' <param name="connectionString">Connection string logického kontextu.</param>
    ''' <param name="rok">Pracovný rok.</param>
    ''' <param name="uow">Inštancia <see cref="UnitOfWorkSun"/>.</param>
    Public Sub New(
        ByVal ownerThread As System.Threading.Thread,
        ByVal appDataKey As Object,
        ByVal connectionString As String,
        ByVal rok As String,
        ByVal uow As UnitOfWorkSun)

        ' Values are stored as given, without checks. The list compares OwnerThread and
        ' AppDataKey by reference, so the same thread and key instances must be passed to find
        ' this entry again.
        _OwnerThread = ownerThread
        _AppDataKey = appDataKey
        _ConnectionString = connectionString
        _Rok = rok
        ' This class never disposes or replaces the UOW. The list only reads IsDisposed to
        ' decide whether to replace the whole entry.
        _Uow = uow
    End Sub

End Class
