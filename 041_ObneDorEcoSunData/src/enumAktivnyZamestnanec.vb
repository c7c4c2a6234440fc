Imports ObneDor.Fw.Data

''' <summary>
''' Nezadaný is 0, so an unset field means no value was entered.
''' </summary>
Public Enum enumAktivnyZamestnanec
    <DescriptionEN("Nezadaný")> Nezadaný = 0
    <DescriptionEN("Aktívny PP")> Aktívny = 1
    <DescriptionEN("Neaktívny PP")> Neaktívny = 2
    ' r5c: names EditOoppPracovnyProstriedok (014) uses for the members above
    Á_áno = Aktívny
    N_nie = Neaktívny
End Enum

Public Enum eakyTypKlucaVyber
    Ziaden = 0
    Plny = 1
    Casovy = 2
    ''' <summary>
    ''' 3 equals Plny (1) Or Casovy (2).
    ''' </summary>
    Oba = 3
End Enum
