Option Strict On

''' <summary>
''' Stav v rámci bejbeho cyklu
''' </summary>
Public Enum TorteVanStavCyklu
    ''' <summary>
    ''' stane sa aktivny po prvom spracovani FF balenia, nepodstat nakolko je na nej FOREIGN KEY
    ''' </summary>
    Aktivny

    ''' <summary>
    ''' Pozastaveny is 1 by position, between Aktivny at 0 and Ukonceny at 2.
    ''' </summary>
    Pozastaveny

    ''' <summary>
    ''' zamykanie boxu, kedy je definitívne v cykle hotové
    ''' </summary>
    Ukonceny

    ''' <summary>
    ''' The name TorteVanVypocet.MozeTlacit tests: the running cycle whose notes the print worker (002 TorteVanTlac) picks
    ''' (it selects Aktivny cycles of the working day, then asks MozeTlacit).
    ''' </summary>
    Bez_tlace = Aktivny
End Enum
