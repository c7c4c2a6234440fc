Imports ObneDor.EcoSun.Dbf.Import

''' <summary>
''' Položka, ktoá sa vytvára v saldokontnom účtovníctve
''' </summary>
''' <remarks></remarks>
Public Interface iPolSaldo

    ''' <summary>
    ''' Read-only: the item works in the unit of work its implementer supplies. Objects assigned
    ''' to Saldo, Uhrada, Organizacia, Ucet and the other references must come from that same
    ''' session, because XPO does not mix objects across sessions.
    ''' </summary>
    ReadOnly Property Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Odkaz na objekt saldokontného účtovníctva , ku ktorému sa viaže položka saldokontného účtovníctva.
    ''' </summary>
    ''' <remarks></remarks>
    Property Saldo As tSaldo


    ''' <summary>
    ''' Odkaz na objekt úhrady,  ktorým sa uhrádza saldo
    ''' </summary>
    ''' <remarks></remarks>
    Property Uhrada As tSaldoPol

    ''' <summary>
    ''' Organizácia, ku ktorej sa viaže saldo
    ''' </summary>
    ''' <remarks></remarks>
    Property Organizacia As tOrganizacia

    ''' <summary>
    ''' Predkontácia saldokontného účtovníctva
    ''' </summary>
    ''' <remarks></remarks>
    Property PredkontaciaPU As tPredkontaciaPU

    ''' <summary>
    ''' Účet, ktorý je uhrádzaný účetm uhrady
    ''' </summary>
    ''' <remarks></remarks>
    Property Ucet As tUcetAnalytika

    ''' <summary>
    ''' Účet uhrady 
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property UcetUhrada As tUcetAnalytika

    ''' <summary>
    ''' Odkaz na analytiku formy
    ''' </summary>
    ''' <remarks></remarks>
    Property HS As tHS

    Property Zakazka As tPripad

    ''' <summary>
    ''' Poznámka k položke
    ''' </summary>
    ''' <remarks></remarks>
    Property Poznamka As String

    ''' <summary>
    ''' Znak variabilný symbol
    ''' </summary>
    ''' <remarks></remarks>
    Property VS As String

    ''' <summary>
    ''' Či je položka pre devizové vedenie
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Devizova As Boolean

    ''' <summary>
    ''' Mena saldokontného účtovníctva
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Mena As tMena

    ''' <summary>
    ''' Kurz účtovného dokladu
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Kurz As Decimal

    ''' <summary>
    ''' Čiastka položky saldokontného účtovníctva
    ''' </summary>
    ''' <remarks></remarks>
    Property Ciastka As Decimal

    ''' <summary>
    ''' ciastka v cudzej mene- pre devizové vendenie účtovníctva
    ''' </summary>
    ''' <remarks></remarks>
    Property CiastkaCM As Decimal

    ''' <summary>
    ''' The absolute amounts are settable separately from Ciastka and CiastkaCM. This contract
    ''' does not tie the two pairs together, so keeping them in step is left to the implementer.
    ''' </summary>
    Property CiastkaAbs As Decimal

    Property CiastkaCMAbs As Decimal

    ''' <summary>
    ''' Rozdelenie položky proti saldu na viac položiek
    ''' </summary>
    ''' <remarks></remarks>
    Property CiastkaPredRozdel As Decimal

    ''' <summary>
    ''' Dátum ( dátum daňového plnenia ) , ku ktorému je vedená položka
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Datum() As Date

    ''' <summary>
    ''' Druh doklad , ktorý slúži pri evidencii saldokontného účtovníctva-  DruhDokladu je odvodený od druhov kód, ktorý slúžia v hlavnej knihe pre evidenciu dokladov.
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property DruhDokladu() As tDruhUctDokladu

    ''' <summary>
    ''' Document number, date, kind, payment form and side are all read-only. They come from the
    ''' owning document, not from callers.
    ''' </summary>
    ReadOnly Property CisloDokladu() As Long

    ReadOnly Property FormaUhrady() As eFormaUhrady


    ReadOnly Property TypPlatby() As eTypPlatbySaldo

    ReadOnly Property TypNorritec() As eSaldoPolTyp

    ''' <summary>
    ''' Strana, ktorou sa vzťahuje saldo na účtovníctvo. M-MAL , D-DAL
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property S As String

    ''' <summary>
    ''' Read-only, so callers cannot turn splitting on; the implementing type decides it.
    ''' </summary>
    ReadOnly Property PovolenyRozdel As Boolean

    ''' <summary>
    ''' či sa má toto saldo validovať a v kladnom prípade nastaviť ako zvalidované
    ''' </summary>
    ''' <remarks></remarks>
    Property ValidujSaldo As Boolean

End Interface
