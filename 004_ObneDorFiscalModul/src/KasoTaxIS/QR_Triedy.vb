Imports TaxisDrvAPI

Namespace KasoTaxIS

''' <summary>
''' Pre začiatok obsluhy spustenia Obrazovky prijímania Qr kódu potrebujeme nasledovné udaje:
''' 1: Záhlavie
''' 2: V prípade, že doklad sa nemá tlačiť, musí byť uvedená hodnota TlacVystup = None, hodnota v Html výstupe nie je povinná
''' 3: V prípade, že doklad sa má tlačiť je potrebné uviesť Printer
''' 4: Musia byť vyplnené povinné prvky pre Qr kód
''' 5: Odporúča sa, aby pokladňa pri prijímaní platieb nemala prerušenie napájania (UPS, zložka napätia)
''' 6: Obrazovka na prijímanie QR kódu (ak bude impelmetovaná sama pokladňa) musí obsahovať
'''    a: Položka text s informáciou ponechania QR kódu platiteľovi a jeho uloženie
'''    b: Položka text s informáciou, že ak bude Qr kód odskenovaný celý proces je ukončený a Qr kód je uložený
'''    c: Položka pre uloženie informácie o platbe (Id QR kódu) z technickej príčiny (odolnosť proti prerušeniu Id QR kódu)
'''    d: Obdobne ako pri nezaplatených faktúrach sa načítava stav platby do definovaného času,
'''       napr. koľko ostáva času a nakoniec výpis, že platba bola zrušená
'''       - po uplynutí tohto času sa vypnú všetky objekty obrazovky
''' </summary>
Public Class TaxisQrKodPlatbyStatusSun
    'Indikačná hodnota, že sa podarila operácia (OK): Ak je True, operácia sa vykonala úspešne
    'Ak je False hodnota, operácia sa vykonala chybne + Message + ErrorCodeDesc obsahujú správu kde je chyba
    Public Property OK As Boolean
    'Správu OK, alebo error kód spolu s vysvetlivkou
    Public Property Message As String
    'Číselná chyba, hodnota záporná
    Public Property ErrorCode As Int32
    'Textová chyba
    Public Property ErrorCodeDesc As String
    'Číslo chyby v prípade, že vznikne v práci QR Kódu (uvažuje sa chyba impelmentácie)
    'vracaná hodnota je kladná, alebo 0 nieje detegována žiadna chyba
    Public Property WarningCode As Int32
    ''' <summary>
    ''' Číslo transakcie vygenerované pokladňou
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Id_transakcie (id transakcie, podľa ktorého identifikuje pokladňa prichádzajúcu transakciu)</remarks>
    Public Property IdTransakcie As String
    'Datum vygenerovania transakcie
    Public Property Datum As DateTime
    'Textový URL Qr kódu pre fiškálne účely
    Public Property Url As String
    'Obrázok Qr kódu pre fiškálne účely
    Public Property Obrazok As System.Drawing.Bitmap
    'HTML Qr kódu pre fiškálne účely spolu s vytlačenými dátami na doklad
    Public Property HTML As String
End Class
''' <summary>
''' Stornovať v infoscreeene z celej obrazovky stlačením Stornovať
''' </summary>
Public Class ZrusQrKodPlatbyParamsSun
    ''' <summary>
    ''' Číslo transakcie vygenerované pokladňou
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Id_transakcie (id transakcie, podľa ktorého identifikuje pokladňa prichádzajúcu transakciu)</remarks>
    Public Property IdTransakcie As String
    'Datum vygenerovania transakcie
    Public Property Datum As DateTime
    ''' <summary>
    ''' Ak je vyplnená hodnota pre tlač, jedná sa o prípad, kedy sa odovzdáva hash, tlačový výstup je klasickou štruktúrou dokladu, určenej pre výstup
    ''' </summary>
    Public Property PrintParams As Object

    ''' <summary>
    ''' Nastavuje tlačový výstup dokladu
    ''' </summary>
    Public Property TlacVystup As TaxisDrvAPI.TlacVystup
End Class
''' <summary>
''' The result of cancelling follows the same OK, ErrorCode and WarningCode rules as the creation
''' result.
''' </summary>
Public Class ZrusQrKodPlatbyStatusSun
    'Indikačná hodnota, že sa podarila operácia (OK): Ak je True, operácia sa vykonala úspešne
    'Ak je False hodnota, operácia sa vykonala chybne + Message + ErrorCodeDesc obsahujú správu kde je chyba
    Public Property OK As Boolean
    'Správu OK, alebo error kód spolu s vysvetlivkou
    Public Property Message As String
    'Číselná chyba, hodnota záporná
    Public Property ErrorCode As Int32
    'Textová chyba
    Public Property ErrorCodeDesc As String
    'Číslo chyby v prípade, že vznikne v práci QR Kódu (uvažuje sa chyba impelmentácie)
    'vracaná hodnota je kladná, alebo 0 nieje detegována žiadna chyba
    Public Property WarningCode As Int32
    'Html rekapitulácia
    Public Property HTML As String

End Class
'Overovací status platby
Public Class OverQrKodPlatbyParamsSun
    'Id_transakcie (id transakcie, podľa ktorého identifikuje pokladňa prichádzajúcu transakciu)
    Public Property IdTransakcie As String
End Class
'Stav overenia, vracaná hodnota
Public Class OverQrKodPlatbyStatusSun
    'Indikačná hodnota, že sa podarila operácia (OK): Ak je True, operácia sa vykonala úspešne
    'Ak je False hodnota, operácia sa vykonala chybne + Message + ErrorCodeDesc obsahujú správu kde je chyba
    Public Property OK As Boolean
    'Správu OK, alebo error kód spolu s vysvetlivkou
    Public Property Message As String
    'Číselná chyba, hodnota záporná
    Public Property ErrorCode As Int32
    'Textová chyba
    Public Property ErrorCodeDesc As String
    'Číslo chyby v prípade, že vznikne v práci QR Kódu (uvažuje sa chyba impelmentácie)
    'vracaná hodnota je kladná, alebo 0 nieje detegována žiadna chyba
    Public Property WarningCode As Int32
    ''' <summary>
    ''' Stav spracovania dokladu
    ''' </summary>
    ''' <returns></returns>
    Public Property Transakcia As StatusTransakciaSun

End Class

''' <summary>
''' Only a lower bound is given, so the listing runs from this date with no end date.
''' </summary>
Public Class QrTransakcieParamsSun
    'Zadanie prehľadu zapísaných transakcií od konkrétného dátumu
    Public Property DatumOd As DateTime
End Class

Public Class QrTransakcieStatusSun
    'Indikačná hodnota, že sa podarila operácia (OK): Ak je True, operácia sa vykonala úspešne
    'Ak je False hodnota, operácia sa vykonala chybne + Message + ErrorCodeDesc obsahujú správu kde je chyba
    Public Property OK As Boolean
    'Správu OK, alebo error kód spolu s vysvetlivkou
    Public Property Message As String
    'Číselná chyba, hodnota záporná
    Public Property ErrorCode As Int32
    'Textová chyba
    Public Property ErrorCodeDesc As String
    'Číslo chyby v prípade, že vznikne v práci QR Kódu (uvažuje sa chyba impelmentácie)
    'vracaná hodnota je kladná, alebo 0 nieje detegována žiadna chyba
    Public Property WarningCode As Int32
    ''' <summary>
    ''' This is not initialized, so it stays Nothing unless the producer fills it. Readers must
    ''' check for Nothing before iterating.
    ''' </summary>
    Public Property Transakcie As List(Of StatusTransakciaSun)
End Class
''' <summary>
''' One record is shared by the verification result and the transaction listing.
''' </summary>
Public Class StatusTransakciaSun
    'Online, Offline, Nezaplatene, Zaplatene, Pripravene, Chybne
    '(Pripravené pre Qr kódy ktoré sú vygenerované a nedostali sa ešte do qr databázy pokladne)
    '(Nezaplatený, platba bola vygenerovaná. Nebola zaplatená.)
    Public Property IdTransakcie As String
    ''' <summary>
    ''' The allowed values are plain strings that the type does not enforce. Comparisons must match
    ''' the exact spelling listed above.
    ''' </summary>
    Public Property Status As String
    ''' <summary>
    ''' Decimal keeps money amounts exact, with no binary rounding.
    ''' </summary>
    Public Property Suma As Decimal
    Public Property Mena As String
    'Pokladňa si vie podľa účtu označiť peniaze, ktoré prídu na jej účet, aj kvôli duplicite kódu
    Public Property NazovUctu As String
    Public Property CisloUctu As String
    Public Property Datum As DateTime
    ''' <summary>
    ''' Slúži na pomocné vyhodnocovanie jedinečnosti identifikátora definovaného v bloku QR kódu
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Nakoľko QR kód môže nadobúdať veľmi veľkú dĺžku v prípade kódovania identifikátora, odporúčame
    ''' v prípade, že detegujete duplicitu, nahradiť identifikátor pomocou tohto identifikátora</remarks>
    Public Property Hash As String
End Class

''' <summary>
''' Informácia o doklade, ktorý ešte nebol odoslaný
''' </summary>
Public Class NeodoslanyDokladItem
    ''' <summary>
    ''' Číselná hodnota daného dokladu: Unikátna hodnota dokladu, pravidlo určenia si určí pokladňa
    ''' </summary>
    ''' <returns></returns>
    Public Property Cislo As String
    Public Property Suma As Decimal
    ''' <summary>
    ''' Informačný typ dokladu
    ''' </summary>
    ''' <returns></returns>
    Public Property Typ As String
    Public Property Datum As DateTime
End Class
''' <summary>
''' Pomocná trieda, ktorá dá možnosť aplikácii zabrániť prechodu do úsporného režimu
''' </summary>
''' <remarks>Používa funkciu SetThreadExecutionState</remarks>
Public Class UspornyRezim
    ''' <summary>
    ''' The function returns the thread's previous flags, or 0 when the call fails. The value is a
    ''' 32-bit Integer, so &amp;H80000000 is negative here.
    ''' </summary>
    Private Declare Function SetThreadExecutionState Lib "kernel32.dll" (ByVal esFlags As Integer) As Integer

    ''' <summary>
    ''' ES_CONTINUOUS makes the request stay in force until the same thread calls again. Without it
    ''' the call only resets the idle timer once.
    ''' </summary>
    Private Const ES_CONTINUOUS As Integer = &H80000000
    ''' <summary>
    ''' This keeps the system awake but not the display, since there is no display flag.
    ''' </summary>
    Private Const ES_SYSTEM_REQUIRED As Integer = &H1
    ''' <summary>
    ''' This holds 0 until Vypnut succeeds, and it also stays 0 after a failed Vypnut.
    ''' </summary>
    Private PovodnyStav As Integer

    ''' <summary>
    ''' Vypne možnosť vstupu do úsporného režimu
    ''' </summary>
    ''' <remarks></remarks>
    ''' <exception cref="Exception">Nastane keď sa nepodarí prepnúť úsporný režim</exception>
    Public Sub Vypnut()
        ' Together the flags form &H80000001. The returned previous state is kept so
        ' ObnovitPovodne can put it back. Calling Vypnut twice overwrites it with the state set by
        ' the first call, so calls must be paired one to one.
        PovodnyStav = SetThreadExecutionState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED)
        ' A result of 0 means the flags were not applied. PovodnyStav is then 0 as well.
        If PovodnyStav = 0 Then
            Throw New System.Exception("Nie je možné zabrániť prechodu do úsporného režimu.")
        End If
    End Sub

    ''' <summary>
    ''' Nastaví pôvodný stav ovplyvňujúci úsporný režim
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ObnovitPovodne()
        ' The state belongs to the calling thread, so this must run on the thread that called
        ' Vypnut. The return value is ignored, so a failed restore goes unnoticed.
        SetThreadExecutionState(PovodnyStav)
    End Sub

End Class

End Namespace
