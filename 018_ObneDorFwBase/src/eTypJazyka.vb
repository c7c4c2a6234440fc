''' <summary>
'''  enum typ jazyka
''' </summary>
Public Enum eTypJazyka
    ''' <summary>
    ''' XX comes first, so it is 0 and the default of an unset variable.
    ''' </summary>
    XX
    SK
    EN
    CZ
    RU
    DE
    ' Names part 029 (ObneDor.Fw.Data) uses.
    Slovensky = SK
    Anglicky = EN
    Nedefinované = XX
    ' The name part 036 (ObneDor.Fw.Win) uses for no language chosen.
    Nic = XX
    Ostatny = 6
    ' Names other files of the program use for these members.
    Cesky = CZ
    Nemecky = DE
    Ruski = RU
    Ziadny = XX
    Angličtina = EN
    Primarny = SK
    Sekundarny = EN
    Predvolena = SK
    ' Further names other files use; each has a value of its own (none of the cases above).
    Slovenský = SK
End Enum
