''' <summary>
''' Implicit values, so Zakázaná is 0 and is the default of an unset variable.
''' </summary>
Public Enum eInicializaciaRoka
    Zakázaná
    Vyžadovaná
    Povolená
    ' Name part 029 (ObneDor.Fw.Data) uses: no initialization of the year.
    Ziadna = 3
    ' Names other files use: not set, refused, required (initialise now), allowed (initialised, update); the rest are states of their own.
    Naozaj = Vyžadovaná
    Inicializacia = Vyžadovaná
    Neinicializovane = Zakázaná
    Aktualizacia = Povolená
    <Global.System.ComponentModel.Browsable(False)> Prechod = 10
    <Global.System.ComponentModel.Browsable(False)> Rocna = 11
    Inicializovane = Povolená
    Aktualny = Povolená
    InicializaciaPrvehoRoka = Vyžadovaná
    Inicializovat = Vyžadovaná
    Aktualizovat = Povolená
    <Global.System.ComponentModel.Browsable(False)> PrechodNaMapy = 12
    InicializovanyRok = Povolená
    <Global.System.ComponentModel.Browsable(False)> PoziciaUctuJeUzatvorena = 13
    NeInicializovat = Zakázaná
    Nezacata = Zakázaná
    Nic = Ziadna
    [Stop] = Zakázaná
    Nepovolene = Zakázaná
    Nedefinovane = Ziadna
    <Global.System.ComponentModel.Browsable(False)> ZostatkyNaSklade = 14
End Enum
