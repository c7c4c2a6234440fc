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
    ' Names other files use: reading (show, name, record), writing (change), deleting; the rest are rights of their own.
    Citanie = Čítanie
    Zobrazit = Čítanie
    CyrezaAgenda = Čítanie
    Citat = Čítanie
    Nazov = Čítanie
    Agenda = Čítanie
    Zaznam = Čítanie
    Moze = Zápis
    <Global.System.ComponentModel.Browsable(False)> Nemoze = 10
    Zmazat = Výmaz
    Zmena = Zápis
    Odstranenie = Výmaz
    <Global.System.ComponentModel.Browsable(False)> Vsetko = 11
    POVOL = Zápis
    Vymaz_zaznamu = Výmaz
End Enum
