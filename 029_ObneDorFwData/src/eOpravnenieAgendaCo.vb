''' <summary>
''' Čítanie is 0, so an unset field reads as read access.
''' </summary>
Public Enum eOpravnenieAgendaCo
    <DescriptionEN("Read")>
    Čítanie = 0
    <DescriptionEN("Write")>
    Zápis = 1
    <DescriptionEN("Delete")>
    Výmaz = 2
    ' Names without diacritics that some callers use.
    zapis = Zápis
    zmazanie = Výmaz
End Enum
