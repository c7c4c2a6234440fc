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
    ''' Written from its caller (TorteVanVypocet): the cycle runs without printing labels.
    ''' </summary>
    Bez_tlace
End Enum
