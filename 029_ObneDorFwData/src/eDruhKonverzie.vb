''' <summary>
''' Only 0 is defined, so any other value is undefined for this type.
''' </summary>
Public Enum eDruhKonverzie
    <DescriptionEN("None")>
    Žiadne = 0
    ' Names other files give their conversion rules' kind. Konverzie runs the rules of kind Žiadne (and 041's KonverzieEcoSun of kind Standardna), so every named kind is that one run.
    Konverzia = Žiadne
    Automaticka = Žiadne
    KonverziaUpgrade = Žiadne
    Zmena = Žiadne
    enDatova = Žiadne
    Nasilna = Žiadne
    ZmenaKodu = Žiadne
    tabulky = Žiadne
    eKontrolaStruktury = Žiadne
    LenVAktualnomRoku = Žiadne
    Rocna = Žiadne
    Metoda = Žiadne
    Vyssia = Žiadne
    vzYMAXZMIN = Žiadne
    Kontrola = Žiadne
    Parameter = Žiadne
    eProcedura = Žiadne
    aktualizacia = Žiadne
    Jednorazova = Žiadne
    Standardna = Žiadne
    [Short] = Žiadne
    PoPripojeni_Prikaz = Žiadne

End Enum
