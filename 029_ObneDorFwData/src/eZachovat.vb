''' <summary>
''' What a clean-up keeps: nothing 0, settings 1, code lists 2, or cards, price lists and
''' organisations 3. Every other name aliases one of these four values, so a switch on the value
''' covers every name, and ToString may return any alias.
''' </summary>
Public Enum eZachovat
    Nie = 0
    Nastavenie = 1
    ''' <summary>
    ''' Only Ciselnik and KartyACennikyAOrg carry a Description; Nie and Nastavenie have none.
    ''' </summary>
    <System.ComponentModel.Description("Číselník")>
    Ciselnik = 2
    <System.ComponentModel.Description("Karty a organizácie")>
    KartyACennikyAOrg = 3
    ' Names other files of the program use: kept in every keeping clean-up (always, yes, settings), with code lists, with cards and organisations, or not kept (never, records, documents).
    Ano = Nastavenie
    Vzdy = Nastavenie
    preNovyUcet = Nastavenie
    ZachovatKartyAOrganizacieAuzivateliaCiselniky = KartyACennikyAOrg
    ZachovatCiselniky = Ciselnik
    ZachovatNastavenie = Nastavenie
    NezachovatNic = Nie
    _Vsetky = Nastavenie
    Zachovat = Nastavenie
    ZachovatUloh = Nastavenie
    ZachovatNastavenia = Nastavenie
    Eco = Nie
    ZachovatNICKZ = Nastavenie
    ZachovatLenNastavenia = Nastavenie
    ZachovatLenCiselniky = Ciselnik
    Nazachovat = Nie
    ZachovatKartyAOrg = KartyACennikyAOrg
    Oid = Nie
    Supermanager = Nastavenie
    Data = Nie
    RokovaVzorka = Nie
    KoncovyUzivatel = Nastavenie
    Nastavenia = Nastavenie
    Nezachovavat = Nie
    ZachovatNavzdy = Nastavenie
    eObjekt = Nie
    Vsetko = Nastavenie
    PocasImportu = Nie
    Defaulty = Nastavenie
    Vsetky = Nastavenie
    Nikdy = Nie
    JednoPoslednyZaznam = Nie
    Cislo = Nie
    Zaznam = Nie
    Datum = Nie
    FinMajMzd = Nie
    Template = Nastavenie
    cLokalne = Nie
    Polozky_Doklady = Nie
    nic = Nie
    ''' <summary>
    ''' KodNazov and the ZachovatCiselniky names keep code lists (2); LenNumerator and Parameter
    ''' keep settings (1).
    ''' </summary>
    KodNazov = Ciselnik
    VsetkyInstancie = Nastavenie
    Historia = Nie
    Zachovavat = Nastavenie
    Rok = Nie
    LenNumerator = Nastavenie
    Parameter = Nastavenie
End Enum
