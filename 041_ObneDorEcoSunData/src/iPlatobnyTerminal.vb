''' <summary>
''' Contract for card payment terminals. Calls report success as a flag, and printable receipt
''' text comes back through ByRef strings or the OnTlac event.
''' </summary>
Public Interface iPlatobnyTerminal

    ''' <summary>
    ''' Failure is reported through the False return and the reason in pChyba.
    ''' </summary>
    Function Inicializacia(ByRef pChyba As String) As Boolean

    Function Destroy() As Boolean

    Function Test() As Boolean

    ''' <summary>
    ''' Vykonani úhrady platnou kartou
    ''' </summary>
    ''' <param name="pCiastka"></param>
    ''' <remarks></remarks>
    Function Platba(ByVal pCiastka As Decimal, ByRef pTlacObchodnik As String, ByRef pTlacZakaznik As String) As (ok As Boolean, id_transakcie As String)

    ''' <summary>
    ''' Unlike Platba, the second tuple element is an error text, not a transaction id. Both
    ''' receipts still return through the ByRef strings.
    ''' </summary>
    Function Vratenie(ByVal pCiastka As Decimal, ByRef pTlacObchodnik As String, ByRef pTlacZakaznik As String) As (ok As Boolean, chyba As String)

    ''' <summary>
    ''' Vrátí kópiu (posledny ?) potvrdenia , podla zadaného ID TRansakcie
    ''' </summary>
    Function KopiaPotvrdenia(ByVal pIdTransakcie As String, ByVal pNetlacitAleLenZobrazit As Boolean, ByRef pOutputPreZobrazenie As String) As (ok As Boolean, chyba As String)

    ''' <summary>
    ''' robí uzavierku platobného terminálu
    ''' </summary>
    ''' <returns></returns>
    Function Uzavierka(ByRef pTlac As String) As Boolean

    ''' <summary>
    ''' Same shape as Uzavierka: the text to print comes back in pTlac.
    ''' </summary>
    Function Medzisucet(ByRef pTlac As String) As Boolean

    ''' <summary>
    ''' vymaže obsah tlačového buffera ... > nastaví pole TlacovyBuffer do inicializovaneho stavu , podľa implementácie (na GP napr. null, na MonetTerm = String.Empty atpod.)
    ''' </summary>
    ''' <remarks></remarks>
    Sub TlacovyBufferReset()

    ''' <summary>
    ''' Read-only reference. After TlacovyBufferReset it may be Nothing on some implementations,
    ''' so check it before reading.
    ''' </summary>
    ReadOnly Property TlacovyBuffer() As List(Of String)

    ''' <summary>
    ''' Event, ktory vyvola platobbny terminal a informuje o nom uzivatela , napr. na formulary (o pociatku zmazania vymenny buffer, o vlozeni jednej karty do termianlu atp)
    ''' </summary>
    ''' <param name="pText"></param>
    ''' <remarks></remarks>
    Event OnText(ByVal pText As String)

    ''' <summary>
    ''' Event, po dokonceni platby vyvola tlacovu zasobnik , ktory obsahuje info , ktore je nutene spracovat fiskalnej pokladnici a vytlacit
    ''' </summary>
    ''' <param name="pText"></param>
    ''' <remarks></remarks>
    Event OnTlac(ByVal pText As String)

End Interface
