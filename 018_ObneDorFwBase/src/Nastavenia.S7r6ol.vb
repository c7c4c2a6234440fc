' Written from its callers (014 uPanelGridUloha: Handles PomObj.PoNacitaj / PomObj.PredUloz with the settings object as
' argument): the settings raise PoNacitaj once Nacitaj has read the file, and PredUloz before Uloz writes it, so a
' panel can show loaded values and put its current ones in before they are stored.
Partial Public Class Nastavenia

    ''' <summary> Po načítaní nastavení zo súboru (Nacitaj). </summary>
    Public Event PoNacitaj(ByVal NastavObjekt As Nastavenia)

    ''' <summary> Pred uložením nastavení do súboru (Uloz). </summary>
    Public Event PredUloz(ByVal NastavObjekt As Nastavenia)

End Class
