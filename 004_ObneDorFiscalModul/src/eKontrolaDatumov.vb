''' <summary>
''' Vráti výsledok kontroly dátumu v porovnaní s aktuálnym dátumom nainštalovaného OS a poslednou denou uzávierkou v registri
''' </summary>
Public Enum eKontrolaDatumov
    ''' <summary>
    ''' Ostatne is 0, the default of an unset variable.
    ''' </summary>
    Ostatne
    JePotrebnaDU
    JePosunutyDatum
End Enum
